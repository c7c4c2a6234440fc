' A lookup editor built on bLookUpEditXpc that, outside design mode, creates a LookUpEditFunkcie
' helper when the control is created, gives it the new-object and open-object buttons, and raises
' the helper's two events as its own. Key presses reach the helper unless F6/F7 are suppressed or
' the owning bXtraForm is not yet loaded. When jeLinq is set, each change of EditValue, a Guid
' key, is mirrored into EditValueObject by loading that object from a session.
' AktualizujDataSource keeps an XPCollection data source in step with added and removed objects,
' and disposal detaches the helper and drops the held references.
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Resources
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Linq
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Designer
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<ToolboxBitmap(GetType(DevExpress.XtraEditors.LookUpEdit))>
<ToolboxItem(True)>
 Public Class bLookUpEditXno
    Inherits bLookUpEditXpc
    Implements ILookUpObneDor

    ''' <summary>
    ''' Handed to Funkcie.AddButtons in OnCreateControl, with NewObjectButton passed first and
    ''' OpenObjectButton second.
    ''' </summary>
    Public OpenObjectButton As New DevExpress.XtraEditors.Controls.EditorButton
    Public NewObjectButton As New DevExpress.XtraEditors.Controls.EditorButton
    Public ChildPanel As uPanelGrid

    Public WithEvents Funkcie As LookUpEditFunkcie
    Public Event BeforeEditFormShowDialog As ILookUpObneDor.BeforeEditFormShowDialogEventHandler Implements ILookUpObneDor.BeforeEditFormShowDialog
    Public Event MenilNaFormulari As ILookUpObneDor.MenilNaFormulariEventHandler Implements ILookUpObneDor.MenilNaFormulari
    ''' <summary>
    ''' When True, F6 and F7 are marked handled and never reach Funkcie, and buttons at index 2 and
    ''' 3 are hidden once more than three buttons exist.
    ''' </summary>
    Public Property VypniEditTlacitka As Boolean = False
    ''' <summary>
    ''' Hides only the button at index 2, under the same more-than-three-buttons check.
    ''' </summary>
    Public Property VypniNovy As Boolean = False
    ''' <summary>
    ''' Hides the button at index 1 when more than one button exists.
    ''' </summary>
    Public Property VypniGridTlacitko As Boolean = False
    Public jeViditelny As Boolean = True
    Public Property DetailMember As String Implements ILookUpObneDor.DetailMember

    Public Property ParentObject As XPObjectObneDor Implements ILookUpObneDor.ParentObject
        Get
            Return Me._parentObject
        End Get
        Set(ByVal value As XPObjectObneDor)
            Me._parentObject = value
        End Set
    End Property
    Private _parentObject As XPObjectObneDor
    ''' <summary>
    ''' While True and jeLinq is set, EditValueChanged leaves EditValueObject untouched.
    ''' </summary>
    Public NoQuery As Boolean = False

    Public ReadOnly Property IAplikaciaWin As AplikaciaWin Implements ILookUpObneDor.IAplikaciaWin
        Get
            Return EditAplikaciaWin
        End Get
    End Property

    Public ReadOnly Property IPomocnyObject As Object Implements ILookUpObneDor.IPomocnyObject
        Get
            Return EditPomocnyObject
        End Get
    End Property


    ''' <summary>
    ''' Funkcie stays Nothing when the control was never created or ran in design mode, so the
    ''' handlers and the helper are released only if it exists.
    ''' </summary>
    Private Sub bLookUpEditXno_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.Funkcie IsNot Nothing Then
            RemoveHandler Funkcie.BeforeEditFormShowDialog, AddressOf Me.FunkcieBeforeEditFormShowDialog
            RemoveHandler Funkcie.MenilNaFormulari, AddressOf Me.Funkcie_MenilNaFormulari
            Funkcie.Dispose()
        End If
        Me.ChildPanel = Nothing
        Me.ParentObject = Nothing
    End Sub
    Private Sub bSearchLookUpEditLinq_EditValueChanged(sender As Object, e As EventArgs) Handles MyBase.EditValueChanged
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        If jeLinq Then
            If Me.NoQuery Then
                Exit Sub
            End If
            ' With no value, EditValueObject is cleared, and it is assigned only when it is not
            ' already Nothing.
            If DataSpolFun.MaHodnotu(Me.EditValue) = False Then
                If EditValueObject Is Nothing = False Then
                    Me.EditValueObject = Nothing
                End If
            Else
                ' Skips the session lookup when the current object already carries this key, for
                ' example when its Oid equals the new Guid.
                If EditValueObject Is Nothing = False Then
                    If Me.EditValueObject.Oid = CType(Me.EditValue, Guid) Then
                        Exit Sub
                    End If
                End If
                ' Parent and parentform are reached late-bound, so the object is loaded only when
                ' the control sits in a parent whose parentform is set.
                If sender.parent IsNot Nothing Then
                    If sender.parent.parentform IsNot Nothing Then
                        ' Without data bindings the key is resolved through the Uow of the
                        ' LinqServerModeSourceSun data source; with bindings it goes through the
                        ' session of the parent form's editobject.
                        If CType(sender, bLookUpEditXno).DataBindings.Count = 0 Then
                            Me.EditValueObject = CType(CType(CType(CType(sender, bLookUpEditXno).Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow, Session).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                        Else
                            Me.EditValueObject = CType(CType(sender.parent.parentform.editobject.session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub bLookUpEditXno_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If VypniEditTlacitka AndAlso (e.KeyCode = Keys.F7 Or e.KeyCode = Keys.F6) Then
            e.Handled = True
        Else
            ' Keys are ignored while the owning bXtraForm reports Loaded = False; other forms, or
            ' no form, let the key through.
            Dim m As System.Windows.Forms.Form = Me.FindForm
            If m IsNot Nothing AndAlso TypeOf m Is ObneDor.Fw.Win.bXtraForm Then
                If CType(m, ObneDor.Fw.Win.bXtraForm).Loaded = False Then
                    Exit Sub
                End If
            End If
            If Funkcie IsNot Nothing Then
                Funkcie.SpustCezKlavesu(e)
            End If
        End If
    End Sub
    Public Sub Funkcie_MenilNaFormulari() Handles Funkcie.MenilNaFormulari
        RaiseEvent MenilNaFormulari()
    End Sub
    Private Sub FunkcieBeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail)
        RaiseEvent BeforeEditFormShowDialog(EditForm)
    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode Then
            Me.Funkcie = New LookUpEditFunkcie(Me)
            Me.Funkcie.AddButtons(Me.NewObjectButton, Me.OpenObjectButton)
            AddHandler Me.Funkcie.BeforeEditFormShowDialog, AddressOf Me.FunkcieBeforeEditFormShowDialog
            AddHandler Me.Funkcie.MenilNaFormulari, AddressOf Me.Funkcie_MenilNaFormulari

            ' These checks run after AddButtons, so the button counts include whatever that call
            ' added.
            If Me.VypniEditTlacitka Then
                If Me.Properties.Buttons.Count > 3 Then
                    Me.Properties.Buttons(2).Visible = False
                    Me.Properties.Buttons(3).Visible = False
                End If
            End If
            If Me.VypniNovy Then
                If Me.Properties.Buttons.Count > 3 Then
                    Me.Properties.Buttons(2).Visible = False
                End If
            End If

            If Me.VypniGridTlacitko Then
                If Me.Properties.Buttons.Count > 1 Then
                    Me.Properties.Buttons(1).Visible = False
                End If
            End If

            SpolFun.SetReadonlyColors(Me, False)
        End If
    End Sub


    ''' <summary>
    ''' The signature matches an XPCollection change handler; DataSource must be an XPCollection,
    ''' since it is cast without a type check.
    ''' </summary>
    Public Sub AktualizujDataSource(sender As Object, e As XPCollectionChangedEventArgs)
        If Me.Properties.DataSource Is Nothing Then
            Exit Sub
        End If
        Dim itemSource As XPCollection = CType(Me.Properties.DataSource, XPCollection)
        Select Case e.CollectionChangedType
            Case XPCollectionChangedType.AfterAdd
                itemSource.Add(e.ChangedObject)
            ' A removal is acted on only when the removed object is the current EditValue,
            ' compared by reference; for example, with A and B in the source and A selected,
            ' removing A leaves B as both the only item and the new EditValue, while an emptied
            ' source sets EditValue to Nothing.
            Case XPCollectionChangedType.AfterRemove
                If Me.EditValue Is e.ChangedObject Then
                    itemSource.Remove(e.ChangedObject)
                    If itemSource.Count = 0 Then
                        Me.EditValue = Nothing
                    Else
                        Me.EditValue = itemSource(0)
                    End If
                End If
        End Select
    End Sub
End Class
