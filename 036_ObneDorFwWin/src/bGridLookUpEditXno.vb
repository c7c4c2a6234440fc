' Lookup editor over persistent objects that adds object-related buttons, key shortcuts and
' edit-form events through a LookUpEditFunkcie helper. The helper is created only in
' OnCreateControl, so the key and dispose handlers check it for Nothing. The helper's two events
' are re-raised as this control's own interface events. When the key in EditValue changes,
' EditValueObject is reloaded by key from a unit of work. On dispose, the view's sort column is
' saved and the helper is unhooked and disposed.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
<ToolboxBitmap(GetType(GridLookUpEdit)), ToolboxItem(True)>
Partial Public Class bGridLookUpEditXno
    Inherits bGridLookUpEdit
    Implements ILookUpObneDor
    Public OpenObjectButton As New DevExpress.XtraEditors.Controls.EditorButton
    Public NewObjectButton As New DevExpress.XtraEditors.Controls.EditorButton
    Public PictureButtons As New DevExpress.XtraEditors.Controls.EditorButton
    Public ChildPanel As uPanelGrid
    Public Event BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Implements ILookUpObneDor.BeforeEditFormShowDialog
    Public Event MenilNaFormulari() Implements ILookUpObneDor.MenilNaFormulari
    Property VypniEditTlacitka As Boolean = False
    Property ZapniPictureButtons As Boolean = False
    ''' <summary>
    ''' Called from OnCreateControl when ZapniPictureButtons is set. It adds a left-side glyph
    ''' button after the helper's buttons, so the helper's button indices do not move.
    ''' </summary>
    Public Sub AddPictureButtons()
        If Systemove.IsDesignMode Then Exit Sub
        PictureButtons.Kind = ButtonPredefines.Glyph
        PictureButtons.Image = My.Resources.None_clip
        PictureButtons.Visible = True
        PictureButtons.Enabled = True
        PictureButtons.ToolTip = My.Resources.Obrázok
        PictureButtons.EnableImageTransparency = False
        PictureButtons.IsLeft = True
        Me.Properties.Buttons.Add(PictureButtons)
    End Sub
    Public Property DetailMember As String Implements ILookUpObneDor.DetailMember
    Public Property ParentObject As XPObjectObneDor Implements ILookUpObneDor.ParentObject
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


#Region "Dispozing"
    ''' <summary>
    ''' Saves only the first sorted column, and only when the popup view is a bGridViewSort. That
    ''' view supplies the application data and type that the setting is stored under.
    ''' </summary>
    Private Sub ulozorderview()
        If Not Me.Properties.View Is Nothing Then
            If TypeOf (Me.Properties.View) Is bGridViewSort Then
                Dim bgrid = DirectCast(Me.Properties.View, bGridViewSort)
                SpolFun.WriteStlpceSort(DirectCast(Me.Properties.View, GridView).SortedColumns(0), bgrid.pomUow.AplikaciaData, bgrid.typdat)
            End If
        End If
    End Sub
    ''' <summary>
    ''' References are cleared and the sort is saved before the helper goes away. The helper's
    ''' events are unhooked before it is disposed, so it holds no handlers pointing back to this
    ''' editor.
    ''' </summary>
    Private Sub bGridLookUpEditXno_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then Exit Sub
        Me.ChildPanel = Nothing
        Me.ParentObject = Nothing
        ulozorderview()
        If Not Me.Funkcie Is Nothing Then
            RemoveHandler Me.Funkcie.BeforeEditFormShowDialog, AddressOf Funkcie_BeforeEditFormShowDialog
            RemoveHandler Me.Funkcie.MenilNaFormulari, AddressOf Funkcie_MenilNaFormulari
            Me.Funkcie.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Keeps EditValueObject in step with the key held in EditValue, and only for Linq-backed
    ''' editors.
    ''' </summary>
    Private Sub bGridLookUpEditXno_EditValueChanged(sender As Object, e As EventArgs) Handles MyBase.EditValueChanged
        If Systemove.IsDesignMode Then Exit Sub
        If Not jeLinq Then Exit Sub
        ' An empty key clears the cached object and skips any lookup.
        If Not ObneDor.Fw.Data.DataSpolFun.MaHodnotu(Me.EditValue) Then
            If Not Me.EditValueObject Is Nothing Then Me.EditValueObject = Nothing
            Exit Sub
        End If
        ' Reloads only when nothing is cached or when the cached Oid differs from the new key.
        ' Re-selecting the same key costs no database call.
        If (Not Me.EditValueObject Is Nothing AndAlso Me.EditValueObject.Oid <> Me.EditValue) OrElse Me.EditValueObject Is Nothing Then
            If sender.parent IsNot Nothing AndAlso sender.parent.parentform IsNot Nothing Then
                ' An unbound parent editor takes the object from the unit of work of its own
                ' LinqServerModeSourceSun. A bound one takes it from the session of the parent
                ' form's edit object, so the loaded object shares the session of the object being
                ' edited.
                If DirectCast(sender.parent, bGridLookUpEditXno).DataBindings.Count = 0 Then
                    Me.EditValueObject = DirectCast(DirectCast(DirectCast(sender, bGridLookUpEditXno).Properties.DataSource, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                Else
                    Me.EditValueObject = DirectCast(DirectCast(sender.parent.parentform.editobject.session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue), XPObjectObneDor)
                End If
            End If
        End If
    End Sub
#End Region

#Region "Keys"
    Private Sub bLookUpEditXno_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' When VypniEditTlacitka is set, F6 and F7 are swallowed, in line with the hidden edit
        ' buttons.
        If Me.VypniEditTlacitka AndAlso (e.KeyCode = Keys.F7 Or e.KeyCode = Keys.F6) Then
            e.Handled = True
        Else
            Dim frm As Form = Me.FindForm
            If Not frm Is Nothing AndAlso TypeOf frm Is bXtraForm Then
                ' Keys are ignored until a bXtraForm reports Loaded. Forms of any other type
                ' forward keys at once.
                If Not DirectCast(frm, bXtraForm).Loaded Then Exit Sub
            End If
            If Not Funkcie Is Nothing Then
                Funkcie.SpustCezKlavesu(e)
            End If
        End If
    End Sub
#End Region

#Region "Funkcie"
    ''' <summary>
    ''' Nothing in design mode and before the control is created. Any code using it must allow for
    ''' that.
    ''' </summary>
    Public WithEvents Funkcie As LookUpEditFunkcie
    Public Sub Funkcie_MenilNaFormulari() Handles Funkcie.MenilNaFormulari
        RaiseEvent MenilNaFormulari()
    End Sub

    Public Sub Funkcie_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles Funkcie.BeforeEditFormShowDialog
        RaiseEvent BeforeEditFormShowDialog(EditForm)
    End Sub
    ''' <summary>
    ''' The flags take effect only if they are set before the control is created. The index
    ''' positions assume the order that AddButtons leaves: VypniEditTlacitka hides indices 2 and 3,
    ''' and VypniTriBodkyTlacitka hides index 1.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Systemove.IsDesignMode Then Exit Sub
        Funkcie = New LookUpEditFunkcie(Me)
        Funkcie.AddButtons(NewObjectButton, OpenObjectButton)
        If VypniEditTlacitka Then
            Me.Properties.Buttons(2).Visible = False
            Me.Properties.Buttons(3).Visible = False
        End If
        If VypniTriBodkyTlacitka Then
            Me.Properties.Buttons(1).Visible = False
        End If
        If ZapniPictureButtons Then
            AddPictureButtons()
        End If
    End Sub

#End Region
#Region "Properties"
    ''' <summary>
    ''' Only stored here; no code shown here reads it.
    ''' </summary>
    Private _NoUpAndDown As Boolean = False
    Public Property NoUpAndDown As Boolean
        Get
            Return Me._NoUpAndDown
        End Get
        Set(ByVal Value As Boolean)
            Me._NoUpAndDown = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Disables every button, including the helper's buttons and the picture button if they were
    ''' already added. The loop runs 1 to Count and uses i - 1, so 4 buttons give indices 0 to 3.
    ''' </summary>
    Public Sub NastavReadOnly()
        Me.Properties.ReadOnly = True
        If Me.Properties.Buttons.Count > 0 Then
            Dim kon As Integer = Me.Properties.Buttons.Count
            For i As Integer = 1 To kon
                Me.Properties.Buttons(i - 1).Enabled = False
            Next
        End If
    End Sub
End Class
