' Adds "new" and "edit" actions to a lookup editor and runs the detail form for the chosen record.
' AddButtons puts two tagged buttons on the editor, and SpustCezKlavesu maps F7 and F6 to the same
' actions. Clicks go through Vyber_Click and VyberClick to Novy or Oprava, and both of those end
' in NovyOprava. NovyOprava gets the unit of work and the record type from the editor's data
' source, then shows the form as a dialog. Afterwards it reloads the saved record, refreshes the
' list and selects the record. Events fire when the form loads and after a change is saved.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports System.Windows.Forms
''' <summary>
''' Adds "new" and "edit" buttons and F7/F6 keys to a lookup editor, opens the record's detail form,
''' then refreshes the list and selects the saved record. The editor must implement ILookUpObneDor,
''' or the casts below throw.
''' </summary>
Public Class LookUpEditFunkcie
    Implements IDisposable
    ''' <summary>
    ''' Fallback parent for the detail form, used only when the editor's own
    ''' ILookUpObneDor.ParentObject is Nothing; Vyber_Click fills it once on the first click.
    ''' </summary>
    Public ParentObject As Object = Nothing

    Private _lookUpEdit As LookUpEditBase
    Public Property LookUpEdit() As LookUpEditBase
        Get
            Return _lookUpEdit
        End Get
        Set(ByVal value As LookUpEditBase)
            ' Assigning Nothing is ignored, so the previously set editor stays in place.
            If Not value Is Nothing Then
                _lookUpEdit = value
            End If
        End Set
    End Property

    Public Sub New()
    End Sub
    Public Sub New(ByVal lLookUpEdit As LookUpEditBase)
        LookUpEdit = lLookUpEdit
    End Sub

#Region "EditForm"


    ''' <summary>
    ''' The caller must pass the editor's key events here; F7 starts a new record and F6 edits the
    ''' current one, and e.Handled is left unchanged.
    ''' </summary>
    Public Sub SpustCezKlavesu(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F7 Then
            Novy()
        End If
        If e.KeyCode = Keys.F6 Then
            Oprava()
        End If

    End Sub
    ''' <summary>
    ''' Call once per editor, because each call adds two more buttons and another ButtonClick
    ''' handler. Both buttons are 11 wide, and their Tag values are what VyberClick dispatches on.
    ''' </summary>
    Public Sub AddButtons(ByVal NewObjectButton As EditorButton, ByVal OpenObjectButton As EditorButton)
        NewObjectButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus
        ' With no form yet there is no application setting to read, so the default icon is used.
        If LookUpEdit.FindForm Is Nothing Then
            NewObjectButton.Image = My.Resources.NovyXNO
        Else
            ' If any link in the ?. chain is Nothing, the test yields Nothing and falls to the
            ' Else branch with the default icon.
            If CType(Me.LookUpEdit, ILookUpObneDor).IAplikaciaWin?.AplikaciaData?.NastaveniaFw?.Uzivatel?.FarebneIkonyXNO Then
                NewObjectButton.Image = My.Resources.MenuBar_New
            Else
                NewObjectButton.Image = My.Resources.NovyXNO
            End If
        End If

        NewObjectButton.Tag = EditMod.Novy
        NewObjectButton.Visible = True
        NewObjectButton.Enabled = True
        NewObjectButton.Width = 11
        NewObjectButton.ToolTip = "Nová položka <F7>"
        CType(LookUpEdit.Properties, RepositoryItemButtonEdit).Buttons.Add(NewObjectButton)
        OpenObjectButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.OpenText
        If LookUpEdit.FindForm Is Nothing Then
            OpenObjectButton.Image = My.Resources.OpravaXNO
            OpenObjectButton.Image = My.Resources.OpravaXNO
        Else
            If CType(Me.LookUpEdit, ILookUpObneDor).IAplikaciaWin?.AplikaciaData?.NastaveniaFw?.Uzivatel?.FarebneIkonyXNO Then
                OpenObjectButton.Image = My.Resources.MenuBar_Open
            Else
                OpenObjectButton.Image = My.Resources.OpravaXNO
            End If
        End If

        OpenObjectButton.Visible = True
        OpenObjectButton.Enabled = True
        OpenObjectButton.Tag = EditMod.Oprava
        OpenObjectButton.Width = 11
        OpenObjectButton.ToolTip = My.Resources.Úprava_položky_F6
        CType(LookUpEdit.Properties, RepositoryItemButtonEdit).Buttons.Add(OpenObjectButton)
        AddHandler CType(LookUpEdit.Properties, RepositoryItemButtonEdit).ButtonClick, AddressOf Vyber_Click
    End Sub
    ''' <summary>
    ''' Uses late binding through sender.parent.parentform, so it needs Option Strict Off. The
    ''' parent is taken from the form only while ParentObject is still Nothing.
    ''' </summary>
    Public Sub Vyber_Click(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        If Me.ParentObject Is Nothing Then
            If Not sender.parent Is Nothing Then
                If Not sender.parent.parentform Is Nothing Then
                    ' A form named, for example, "EditUlohaX" supplies its edit object; an
                    ' "EditCislo" form supplies its parent object only when that parent's type
                    ' name is "tOrganizacia".
                    If sender.parent.parentform.Name.ToString.StartsWith("EditUloha") Then
                        Me.ParentObject = sender.parent.parentform.editobject
                    ElseIf sender.parent.parentform.Name.ToString = "EditCislo" Then
                        If sender.parent.parentform.parentobject.GetType.Name = "tOrganizacia" Then
                            Me.ParentObject = sender.parent.parentform.parentObject
                        End If
                    End If
                End If
            End If

        End If
        VyberClick(e)
    End Sub

    Public Sub VyberClick(ByVal e As ButtonPressedEventArgs)
        ' Buttons without an EditMod tag, such as the dropdown button, are ignored.
        If e.Button.Tag Is Nothing Then Exit Sub
        If TypeOf e.Button.Tag Is EditMod Then
            If e.Button.Tag = EditMod.Novy Then
                Novy()
            End If
            If e.Button.Tag = EditMod.Oprava Then
                Oprava()
            End If
        End If
    End Sub
    Private Sub Novy()
        ' A read-only editor cannot create records, and editors of type bLookUpEditInput use their
        ' own Novy instead of the detail form.
        If LookUpEdit.Properties.ReadOnly Then Exit Sub
        If TypeOf LookUpEdit Is bLookUpEditInput Then
            CType(LookUpEdit, bLookUpEditInput).Novy()
            Exit Sub
        End If
        NovyOprava(EditMod.Novy, Nothing)
    End Sub
    Private Sub Oprava()
        ' An empty editor holds DBNull, so there is nothing to open.
        If IsDBNull(LookUpEdit.EditValue) Then Exit Sub
        Dim lEditMod As EditMod = EditMod.Oprava
        ' In a read-only editor the record opens in Prezeranie mode instead of Oprava.
        If LookUpEdit.Properties.ReadOnly Then
            lEditMod = EditMod.Prezeranie
        End If
        ' A Guid value is only a key, so the record must be loaded through the data source's unit
        ' of work. Any other value is passed on as the record itself.
        If TypeOf LookUpEdit.EditValue Is Guid Then
            Dim oDS As Object = LookUpEdit.Properties.DataSource
            Dim lUnitOfWork As UnitOfWorkSun
            If TypeOf oDS Is XPQueryBase Then
                lUnitOfWork = oDS.Session
            ElseIf TypeOf oDS Is LinqServerModeSourceSun Then
                lUnitOfWork = oDS.QueryHelper.uow
            Else
                lUnitOfWork = oDS.Session
            End If


            Dim Kluc As Type
            If TypeOf LookUpEdit Is bLookUpEditBase Then
                If CType(LookUpEdit, bLookUpEditBase).jeLinq Then
                    Kluc = CType(LookUpEdit, bLookUpEditBase).EditValueObjectType
                End If
            Else
                Select Case LookUpEdit.GetType
                    Case GetType(bGridLookUpEditXno)
                        If CType(Me.LookUpEdit, bGridLookUpEditXno).jeLinq Then Kluc = CType(LookUpEdit, bGridLookUpEditXno).EditValueObjectType
                End Select

            End If

            ' The record type used for the key lookup comes from the data source: the query
            ' helper's Typ, or the class info for any other source.
            If TypeOf oDS Is LinqServerModeSourceSun Then
                Kluc = CType(oDS, LinqServerModeSourceSun).QueryHelper.Typ
            ElseIf TypeOf oDS Is XPQueryBase Then
                Kluc = CType(LookUpEdit, bLookUpEditBase).oQueryHelper.Typ
            Else
                Kluc = oDS.ObjectClassInfo.ClassType
            End If

            ' GetObjectByKey turns the Guid into the persistent object that the detail form will
            ' edit.
            NovyOprava(lEditMod, lUnitOfWork.GetObjectByKey(Kluc, LookUpEdit.EditValue))

        Else
            NovyOprava(lEditMod, LookUpEdit.EditValue)
        End If
    End Sub
    Public Sub NovyOprava(lEditMod As EditMod, lEditObject As XPObjectObneDor)
        ' Read-only editor: a new record is refused, and Oprava is downgraded to Prezeranie, so
        ' Oprava arrives here and leaves as Prezeranie.
        If LookUpEdit.Properties.ReadOnly Then
            If lEditMod = EditMod.Novy Then Exit Sub
            If lEditMod = EditMod.Oprava Then
                lEditMod = EditMod.Prezeranie
            End If
        End If

        Dim oDS As Object = LookUpEdit.Properties.DataSource
        ' Without a data source there is no unit of work or record type to work with, so nothing
        ' opens.
        If oDS Is Nothing Then Exit Sub
        Dim lUnitOfWork As UnitOfWorkSun
        ' Same source-to-unit-of-work resolution as in Oprava. The Else branch is late-bound and
        ' expects the source to expose Session.
        If TypeOf oDS Is XPQueryBase Then
            lUnitOfWork = oDS.Session
        ElseIf TypeOf oDS Is LinqServerModeSourceSun Then
            lUnitOfWork = oDS.QueryHelper.uow
        Else
            lUnitOfWork = oDS.Session
        End If

        Dim Kluc As Type
        If TypeOf oDS Is LinqServerModeSourceSun Then
            Kluc = CType(oDS, LinqServerModeSourceSun).QueryHelper.Typ
        ElseIf TypeOf oDS Is XPQueryBase Then
            Kluc = CType(LookUpEdit, bLookUpEditBase).oQueryHelper.Typ
        Else
            Kluc = oDS.ObjectClassInfo.ClassType
        End If

        Dim id As _frmEditDetail
        Dim args As Object() = Nothing
        Dim jeView As Boolean = False
        Dim lEditDetailParametre As New EditDetailParametre
        lEditDetailParametre.EditMod = lEditMod
        If Not CType(Me.LookUpEdit, ILookUpObneDor).ParentObject Is Nothing Then
            lEditDetailParametre.ParentObject = CType(Me.LookUpEdit, ILookUpObneDor).ParentObject
        Else
            lEditDetailParametre.ParentObject = Me.ParentObject
        End If

        lEditDetailParametre.DetailMember = CType(Me.LookUpEdit, ILookUpObneDor).DetailMember
        lEditDetailParametre.ParentControl = LookUpEdit
        ' jeView is True when the source is an XPServerCollectionSource, XPQueryBase,
        ' LinqServerModeSourceSun or XPView, and False for any other source.
        If Not (TypeOf LookUpEdit.Properties.DataSource Is XPServerCollectionSource = False AndAlso TypeOf LookUpEdit.Properties.DataSource Is XPQueryBase = False AndAlso TypeOf LookUpEdit.Properties.DataSource Is LinqServerModeSourceSun = False) OrElse TypeOf LookUpEdit.Properties.DataSource Is XPView Then
            jeView = True
        End If

        Select Case lEditMod
            ' A new record needs its type and unit of work. Edit and view modes need the existing
            ' object, and they stop early when none was resolved.
            Case EditMod.Novy
                lEditDetailParametre.EditObjectType = Kluc
                lEditDetailParametre.AplikaciaWin = CType(Me.LookUpEdit, ILookUpObneDor).IAplikaciaWin
                lEditDetailParametre.Uow = lUnitOfWork
                lEditDetailParametre.PanelGrid = Nothing
                lEditDetailParametre.PomocnyObjekt = CType(Me.LookUpEdit, ILookUpObneDor).IPomocnyObject
            Case EditMod.Oprava, EditMod.Prezeranie
                Dim spol As XPObjectObneDor = lEditObject
                If spol Is Nothing Then Exit Sub
                lEditDetailParametre.EditObject = spol
                lEditDetailParametre.AplikaciaWin = CType(Me.LookUpEdit, ILookUpObneDor).IAplikaciaWin
                lEditDetailParametre.PanelGrid = Nothing
                lEditDetailParametre.PomocnyObjekt = CType(Me.LookUpEdit, ILookUpObneDor).IPomocnyObject
        End Select
        ' The form commits on its own when there is no parent object or jeView is True. Example: a
        ' plain collection source with a parent object gives Commit False.
        If lEditDetailParametre.ParentObject Is Nothing Or jeView Then
            lEditDetailParametre.Commit = True
        Else
            lEditDetailParametre.Commit = False
        End If
        args = New Object() {lEditDetailParametre}
        Dim Val As Type
        ' The form type is looked up for the record type, and frmEditCiselnik is used when none is
        ' registered. The chosen type needs a constructor that takes a single EditDetailParametre.
        Val = SpolFun.GetEditForm(lUnitOfWork, Kluc)

        If Val Is Nothing Then
            Val = GetType(frmEditCiselnik)
        End If

        id = CType(Activator.CreateInstance(Val, args), _frmEditDetail)
        ' Subscribers get the form during Load, before it is shown. The handler is removed
        ' afterwards so repeated calls do not stack up subscriptions.
        AddHandler CType(id, Form).Load, AddressOf DetailForm_Load
        id.ShowDialogSun(LookUpEdit)
        RemoveHandler CType(id, Form).Load, AddressOf DetailForm_Load
        ' Only a surviving record updates the editor, so a cancelled form with no object or a
        ' deleted record changes nothing.
        If Not IsNothing(id.EditObject) Then
            If Not id.EditObject.IsDeleted Then
                ' In the committed case, the saved record is fetched again in the lookup's own
                ' unit of work and reloaded so the list shows stored values.
                If lEditDetailParametre.ParentObject Is Nothing Or jeView Then
                    Dim spol As XPObjectObneDor = lUnitOfWork.GetObjectByOid(id.EditObject)
                    If Not spol Is Nothing Then
                        lUnitOfWork.Reload(spol)
                        If lEditMod = EditMod.Novy Then
                            ' Setting DataSource to Nothing and back makes the editor query again,
                            ' so a new row appears. The Linq source also rebuilds its query first.
                            ' Server-mode sources select by Oid, and other sources select by the
                            ' object.
                            If TypeOf oDS Is LinqServerModeSourceSun Then
                                Dim x As Object = LookUpEdit.Properties.DataSource
                                LookUpEdit.Properties.DataSource = Nothing
                                CType(x, LinqServerModeSourceSun).QueryableSource = CType(x, LinqServerModeSourceSun).QueryHelper.GetQuery
                                LookUpEdit.Properties.DataSource = x
                                LookUpEdit.EditValue = spol.Oid
                            ElseIf TypeOf oDS Is XPQueryBase Then
                                Dim x As Object = LookUpEdit.Properties.DataSource
                                LookUpEdit.Properties.DataSource = Nothing
                                LookUpEdit.Properties.DataSource = x
                                LookUpEdit.EditValue = spol.Oid
                            ElseIf TypeOf oDS Is XpViewSun Then
                                Dim View3 As XPView = LookUpEdit.Properties.DataSource
                                View3.Reload()
                                LookUpEdit.EditValue = spol.Oid
                            Else
                                LookUpEdit.Properties.DataSource.Reload()
                                LookUpEdit.EditValue = spol
                            End If
                        Else
                            If TypeOf oDS Is LinqServerModeSourceSun Then
                                Dim x As Object = LookUpEdit.Properties.DataSource
                                LookUpEdit.Properties.DataSource = Nothing
                                CType(x, LinqServerModeSourceSun).QueryableSource = CType(x, LinqServerModeSourceSun).QueryHelper.GetQuery
                                LookUpEdit.Properties.DataSource = x
                                LookUpEdit.EditValue = spol.Oid
                            ElseIf TypeOf oDS Is XPQueryBase Then
                                Dim x As Object = LookUpEdit.Properties.DataSource
                                LookUpEdit.Properties.DataSource = Nothing
                                LookUpEdit.Properties.DataSource = x
                                LookUpEdit.EditValue = spol.Oid
                            ElseIf TypeOf oDS Is XpViewSun Then
                                Dim View3 As XPView = LookUpEdit.Properties.DataSource
                                View3.Reload()
                                CType(LookUpEdit, bLookUpEditBase).EditValueObject.ReloadFromDB()
                            Else
                                LookUpEdit.Properties.DataSource.Reload()
                            End If
                        End If

                    End If
                Else
                    ' Without a commit, the record is not fetched again, and a new record becomes
                    ' the editor value as the form's own object.
                    If lEditMod = EditMod.Novy Then
                        LookUpEdit.EditValue = id.EditObject
                    End If
                End If
                RaiseEvent MenilNaFormulari()
            End If

        End If
        ' The form is disposed on every path that reaches the dialog, whether or not anything was
        ' saved.
        id.Dispose()
    End Sub
    Private Sub DetailForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent BeforeEditFormShowDialog(CType(sender, _frmEditDetail))
    End Sub
    Public Event BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail)
    Public Event MenilNaFormulari()
#End Region

    ''' <summary>
    ''' Dispose releases nothing; it only records that the instance was disposed.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
