' Adds new and edit buttons to a bSearchLookUpEdit, and maps the F7 and F6 keys to the same
' actions. When one is triggered, it opens an edit form for the lookup's object type, then
' refreshes the lookup's data source so the saved row appears and is selected. Keys and button
' clicks both lead to Novy or Oprava, which choose the EditMod and find the object. NovyOprava
' then builds EditDetailParametre, picks the form type, shows the form modally and brings the data
' source back in line with the result. The unit of work and object type come from the control
' itself when the data source is a LinqInstantFeedbackSource, and otherwise from the data source's
' Session and ObjectClassInfo. TentoTyzden is a custom criteria function that compares a date
' operand's week with the current week in provider-specific SQL.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

''' <summary>
''' Funkcie pre SearchLookUpEdit
''' </summary>
Public Class SearchLookUpEditFunkcie
    Implements IDisposable

    ''' <summary>
    ''' Raised from the edit form's Load handler with the form as argument, so subscribers can
    ''' adjust the form after it is built but before the user works with it.
    ''' </summary>
    Public Event BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail)

    Private _lookUpEdit As bSearchLookUpEdit
    ''' <summary>
    ''' Raised once the edit form has closed with a non-deleted edit object, after the lookup has
    ''' been refreshed or its value set.
    ''' </summary>
    Public Event MenilNaFormulari()
    ''' <summary>
    ''' The setter ignores Nothing, so an assigned control cannot be cleared. Almost every other
    ''' member dereferences LookUpEdit, so it must be set before AddButtons or any key handling.
    ''' </summary>
    Public Property LookUpEdit As bSearchLookUpEdit
        Get
            Return _lookUpEdit
        End Get
        Set(value As bSearchLookUpEdit)
            If value IsNot Nothing Then
                _lookUpEdit = value
            Else

            End If

        End Set
    End Property

    ''' <summary>
    ''' Leaves LookUpEdit unset; the property must be assigned before use.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal lLookUpEdit As bSearchLookUpEdit)
        LookUpEdit = lLookUpEdit
    End Sub

    ''' <summary>
    ''' Meant for the control's KeyDown: F7 starts a new item, F6 edits the current one, and Down
    ''' opens the popup unless NoUpAndDown is set.
    ''' </summary>
    Public Sub SpustCezKlavesu(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.F7 Then
            Novy()
        End If
        If e.KeyCode = Keys.F6 Then
            Oprava()
        End If
        If LookUpEdit.NoUpAndDown = False Then
            If e.KeyCode = Keys.Down Then
                LookUpEdit.ShowPopup()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pridá tlačidla na formulár
    ''' </summary>
    Public Sub AddButtons()
        ' The button's Tag carries the EditMod it triggers; VyberClick reads it back, so the Tag
        ' is what ties a button to its action.
        Dim btnNew As EditorButton = New EditorButton
        btnNew.Kind = ButtonPredefines.Glyph

        ' The icon set follows the user's FarebneIkonyXNO setting; the same choice is made for the
        ' edit button below.
        If LookUpEdit.EditAplikaciaData.NastaveniaFw.Uzivatel.FarebneIkonyXNO = True Then
            btnNew.Image = My.Resources.MenuBar_New
        Else
            btnNew.Image = My.Resources.NovyXNO
        End If
        btnNew.Tag = EditMod.Novy
        btnNew.Visible = True
        btnNew.Enabled = True
        btnNew.ToolTip = "Nová položka <F7>"
        btnNew.Width = 11

        LookUpEdit.Properties.Buttons.Add(btnNew)

        Dim btnOprava As EditorButton = New EditorButton
        btnOprava.Kind = ButtonPredefines.Glyph

        If LookUpEdit.EditAplikaciaData.NastaveniaFw.Uzivatel.FarebneIkonyXNO = True Then
            btnOprava.Image = My.Resources.MenuBar_Open
        Else
            btnOprava.Image = My.Resources.OpravaXNO
        End If

        btnOprava.Visible = True
        btnOprava.Enabled = True
        btnOprava.Tag = EditMod.Oprava
        btnOprava.Width = 11
        btnOprava.ToolTip = My.Resources.Úprava_položky_F6
        LookUpEdit.Properties.Buttons.Add(btnOprava)

        ' The handler is added on each call, so calling AddButtons again adds another pair of
        ' buttons and a second handler, and each click then runs twice.
        AddHandler LookUpEdit.Properties.ButtonClick, AddressOf Vyber_Click


    End Sub


    Sub Vyber_Click(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        VyberClick(e)
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked button's Tag. A button with no Tag does nothing here, an EditMod
    ''' runs Novy or Oprava, and a System.Action stored in a Tag is invoked, so other code can add
    ''' custom buttons that use this same handler.
    ''' </summary>
    Sub VyberClick(ByVal e As ButtonPressedEventArgs)
        If e.Button.Tag Is Nothing Then
        ElseIf TypeOf e.Button.Tag Is EditMod Then
            Dim action As EditMod = e.Button.Tag
            Select Case action
                Case EditMod.Novy
                    Novy()
                Case EditMod.Oprava
                    Oprava()
            End Select
        ElseIf TypeOf e.Button.Tag Is System.Action Then
            Dim action As System.Action = e.Button.Tag
            action.Invoke()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing on a read-only lookup; NovyOprava repeats the guard for callers that use it
    ''' directly.
    ''' </summary>
    Private Sub Novy()
        If LookUpEdit.Properties.ReadOnly = False Then
            Me.NovyOprava(EditMod.Novy, Nothing)
        End If
    End Sub

    Private Sub Oprava()
        ' A DBNull value means nothing is selected to open. On a read-only lookup the request is
        ' downgraded to EditMod.Prezeranie.
        If IsDBNull(LookUpEdit.EditValue) = False Then
            Dim lEditMod As EditMod = EditMod.Oprava
            If LookUpEdit.Properties.ReadOnly = True Then
                lEditMod = EditMod.Prezeranie
            End If
            ' A Guid value is a key, so the object is fetched from the session behind the data
            ' source; any other value is passed on as the object itself and must convert to
            ' XPObjectObneDor.
            If TypeOf (LookUpEdit.EditValue) Is Guid Then
                If TypeOf (LookUpEdit.Properties.DataSource) Is DevExpress.Data.Linq.LinqInstantFeedbackSource Then
                    Me.NovyOprava(lEditMod, LookUpEdit.uow.GetObjectByKey(LookUpEdit.EditValueObjectType, LookUpEdit.EditValue))
                Else
                    ' NazovZdroja is typed Object, so Session and ObjectClassInfo are resolved
                    ' late-bound at run time; a data source without these members throws here.
                    Dim NazovZdroja As Object = LookUpEdit.Properties.DataSource
                    Dim Uow2 As UnitOfWorkSun
                    Uow2 = NazovZdroja.Session
                    Dim typ As Type
                    typ = NazovZdroja.ObjectClassInfo.ClassType
                    Me.NovyOprava(lEditMod, Uow2.GetObjectByKey(typ, LookUpEdit.EditValue))
                End If
            Else
                Me.NovyOprava(lEditMod, LookUpEdit.EditValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns early for EditMod.Novy on a read-only control and for Oprava or Prezeranie without
    ''' an object. Otherwise it shows the form modally and afterwards reselects or reloads the row
    ''' in the lookup.
    ''' </summary>
    Public Sub NovyOprava(ByVal lEditMod As EditMod, ByVal lEditObject As XPObjectObneDor)
        If Me.LookUpEdit.Properties.ReadOnly = True Then
            If lEditMod = EditMod.Novy Then
                Exit Sub
            End If
        End If
        Dim NazovZdroja As Object = Me.LookUpEdit.Properties.DataSource
        Dim Uow As UnitOfWorkSun
        Dim typ As Type
        ' The same source test as in Oprava decides where the unit of work and the edited type
        ' come from, so both methods resolve objects against the same session.
        If (TypeOf (Me.LookUpEdit.Properties.DataSource) Is DevExpress.Data.Linq.LinqInstantFeedbackSource) Then
            Uow = LookUpEdit.uow
            typ = LookUpEdit.EditValueObjectType
        Else
            Uow = NazovZdroja.Session
            typ = NazovZdroja.ObjectClassInfo.ClassType
        End If

        Dim EditForm As _frmEditDetail
        Dim ctorArgs As Object() = Nothing
        Dim Commit As Boolean = False

        Dim Parametre As EditDetailParametre = New EditDetailParametre
        Parametre.EditMod = lEditMod

        ' DirectCast requires the control to implement ILookUpObneDor; otherwise an
        ' InvalidCastException is thrown before any form is built.
        Parametre.ParentObject = DirectCast(LookUpEdit, ILookUpObneDor).ParentObject
        Parametre.DetailMember = DirectCast(LookUpEdit, ILookUpObneDor).DetailMember
        Parametre.ParentControl = LookUpEdit
        Dim NaCommit As Boolean = False
        ' For these two source types NaCommit forces the form to commit and the object to be
        ' reloaded afterwards, even when a parent object exists.
        If (TypeOf (Me.LookUpEdit.Properties.DataSource) Is DevExpress.Xpo.XPServerCollectionSource) Or (TypeOf (Me.LookUpEdit.Properties.DataSource) Is DevExpress.Data.Linq.LinqInstantFeedbackSource) Then
            NaCommit = True
        End If
        Dim lEditForm As System.Type

        Select Case lEditMod
            ' A new item passes the type and unit of work so the form can create the object;
            ' editing or viewing passes the existing object instead.
            Case EditMod.Novy

                Parametre.EditObjectType = typ
                Parametre.AplikaciaWin = DirectCast(LookUpEdit, ILookUpObneDor).IAplikaciaWin
                Parametre.Uow = Uow
                Parametre.PanelGrid = Nothing
                Parametre.PomocnyObjekt = DirectCast(LookUpEdit, ILookUpObneDor).IPomocnyObject

            Case EditMod.Oprava, EditMod.Prezeranie

                Dim lxpoBase As XPObjectObneDor = lEditObject

                If lxpoBase Is Nothing Then Exit Sub
                Parametre.EditObject = lxpoBase
                Parametre.AplikaciaWin = DirectCast(LookUpEdit, ILookUpObneDor).IAplikaciaWin
                Parametre.PanelGrid = Nothing
                Parametre.PomocnyObjekt = DirectCast(LookUpEdit, ILookUpObneDor).IPomocnyObject

        End Select

        ' Example: with no ParentObject, Commit is True. With a ParentObject and an
        ' XPServerCollectionSource, Commit is still True. With a ParentObject and any other
        ' source, Commit is False.
        If Parametre.ParentObject Is Nothing Or NaCommit = True Then
            Parametre.Commit = True
        Else
            Parametre.Commit = False
        End If
        ' Read-only wins over the requested mode, including an Oprava passed in directly by a
        ' caller.
        If Me.LookUpEdit.Properties.ReadOnly = True Then
            Parametre.EditMod = EditMod.Prezeranie
        End If
        ctorArgs = New Object() {Parametre}

        ' When no form is registered for the type, frmEditCiselnik is used, so lEditForm is always
        ' set from here on.
        lEditForm = SpolFun.GetEditForm(Uow, typ)
        If lEditForm Is Nothing Then
            lEditForm = GetType(frmEditCiselnik)
        End If
        ' The control is handed the chosen form type and parameters before the form is created.
        LookUpEdit.SetEditForm(lEditForm, Parametre)

        If lEditForm Is Nothing Then
            Exit Sub
        Else

        End If
        ' Parametre is the only constructor argument, so every form type used here needs a
        ' constructor that accepts an EditDetailParametre.
        EditForm = Activator.CreateInstance(lEditForm, ctorArgs)

        ' The Load handler is attached only while ShowDialogSun blocks, so
        ' BeforeEditFormShowDialog fires for this form and the handler is not left on it.
        AddHandler EditForm.Load, AddressOf DetailForm_Load

        EditForm.ShowDialogSun(LookUpEdit)

        RemoveHandler EditForm.Load, AddressOf DetailForm_Load

        ' When EditObject is Nothing or deleted, the lookup is left as it was and only the form is
        ' disposed.
        If IsNothing(EditForm.EditObject) = False AndAlso EditForm.EditObject.IsDeleted = False Then


            ' Committed case: the object is fetched again by Oid in the lookup's own unit of work
            ' and reloaded, so the lookup shows the saved state.
            If Parametre.ParentObject Is Nothing Or NaCommit = True Then
                Dim EditedObject As XPObjectObneDor = Uow.GetObjectByOid(EditForm.EditObject)
                'Ask e tam  Parentobject, Tak netreba robit Reload, lebo Robí to
                If Not EditedObject Is Nothing Then
                    Uow.Reload(EditedObject)
                End If

                If lEditMod = EditMod.Novy Then
                    ' Each source type is refreshed in its own way. Setting DataSource to Nothing
                    ' and back makes the editor rebind. LinqServerModeSourceSun also gets a fresh
                    ' query from its QueryHelper. XpViewSun reloads in place. Any other source is
                    ' assumed to have a late-bound Reload. The fallback selects the object itself;
                    ' the other branches select it by Oid.
                    If TypeOf (NazovZdroja) Is DevExpress.Data.Linq.LinqInstantFeedbackSource Then
                        Dim ObjSource As Object = LookUpEdit.Properties.DataSource
                        LookUpEdit.Properties.DataSource = Nothing
                        LookUpEdit.Properties.DataSource = ObjSource
                        LookUpEdit.EditValue = EditedObject.Oid
                        LookUpEdit.EditValueObject.ReloadFromDB()
                    ElseIf TypeOf (NazovZdroja) Is LinqServerModeSourceSun Then
                        Dim ObjSource As Object = LookUpEdit.Properties.DataSource
                        LookUpEdit.Properties.DataSource = Nothing

                        CType(ObjSource, LinqServerModeSourceSun).QueryableSource = CType(ObjSource, LinqServerModeSourceSun).QueryHelper.GetQuery()


                        LookUpEdit.Properties.DataSource = ObjSource
                        LookUpEdit.EditValue = EditedObject.Oid
                    ElseIf TypeOf (NazovZdroja) Is DevExpress.Xpo.XPQueryBase Then
                        Dim ObjSource As Object = LookUpEdit.Properties.DataSource
                        LookUpEdit.Properties.DataSource = Nothing
                        LookUpEdit.Properties.DataSource = ObjSource
                        LookUpEdit.EditValue = EditedObject.Oid
                    ElseIf TypeOf (NazovZdroja) Is XpViewSun Then

                        CType(LookUpEdit.Properties.DataSource, DevExpress.Xpo.XPView).Reload()
                        LookUpEdit.EditValue = EditedObject.Oid
                    Else
                        LookUpEdit.Properties.DataSource.Reload()
                        LookUpEdit.EditValue = EditedObject
                    End If

                Else
                    ' Same refresh for an edited item. Only the instant-feedback and server-mode
                    ' branches set EditValue again. XpViewSun and the instant-feedback and
                    ' server-mode branches also reload the selected object from the database.
                    If TypeOf (NazovZdroja) Is DevExpress.Data.Linq.LinqInstantFeedbackSource Then
                        Dim ObjSource As Object = LookUpEdit.Properties.DataSource
                        LookUpEdit.Properties.DataSource = Nothing
                        LookUpEdit.Properties.DataSource = ObjSource
                        LookUpEdit.EditValue = EditedObject.Oid
                        LookUpEdit.EditValueObject.ReloadFromDB()

                    ElseIf TypeOf (NazovZdroja) Is LinqServerModeSourceSun Then
                        Dim ObjSource As Object = LookUpEdit.Properties.DataSource
                        LookUpEdit.Properties.DataSource = Nothing

                        CType(ObjSource, LinqServerModeSourceSun).QueryableSource = CType(ObjSource, LinqServerModeSourceSun).QueryHelper.GetQuery()


                        LookUpEdit.Properties.DataSource = ObjSource
                        LookUpEdit.EditValue = EditedObject.Oid
                        LookUpEdit.EditValueObject.ReloadFromDB()
                    ElseIf TypeOf (NazovZdroja) Is DevExpress.Xpo.XPQueryBase Then
                        Dim ObjSource As Object = LookUpEdit.Properties.DataSource
                        LookUpEdit.Properties.DataSource = Nothing
                        LookUpEdit.Properties.DataSource = ObjSource
                        LookUpEdit.EditValue = EditedObject.Oid

                    ElseIf TypeOf (NazovZdroja) Is XpViewSun Then
                        CType(LookUpEdit.Properties.DataSource, DevExpress.Xpo.XPView).Reload()
                        LookUpEdit.EditValueObject.ReloadFromDB()
                    Else
                        LookUpEdit.Properties.DataSource.Reload()
                    End If
                End If
            Else
                ' Uncommitted case with a parent object: nothing is reloaded. A new object is
                ' selected as the object itself for a LinqInstantFeedbackSource and by Oid
                ' otherwise; an edit leaves the value unchanged.
                If lEditMod = EditMod.Novy Then
                    If TypeOf (NazovZdroja) Is DevExpress.Data.Linq.LinqInstantFeedbackSource Then
                        LookUpEdit.EditValue = EditForm.EditObject
                    Else
                        LookUpEdit.EditValue = EditForm.EditObject.Oid
                    End If

                End If
            End If
            RaiseEvent MenilNaFormulari()
        End If
        ' Reached after every shown form, once its EditObject has been read.
        EditForm.Dispose()
    End Sub

    ''' <summary>
    ''' sender is the form being loaded, and it is passed on to the event's subscribers.
    ''' </summary>
    Private Sub DetailForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BeforeEditFormShowDialog(sender)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Zistite nadbytočné volania

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' There are no resources to release; only the flag is set.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridáva Visual Basic, aby jeho vzorca správneho implementovania bol pripravený.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte na tomto kóde. Kód čistenia vložte do horeuvedenej metódy nahradenie Dispose(boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class

''' <summary>
''' TentoTyzden takes one Date operand and returns Boolean. Register must run before criteria that
''' use it are parsed or sent to a provider.
''' </summary>
Public Class TentoTyzden
    Implements ICustomFunctionOperatorBrowsable
    Implements ICustomFunctionOperatorFormattable

    Const FunctionName As String = "TentoTyzden"
    ''' <summary>
    ''' A single shared instance, so Unregister removes the same object that Register added.
    ''' </summary>
    Private Shared ReadOnly instance As New TentoTyzden()
    Public Shared Sub Register()
        CriteriaOperator.RegisterCustomFunction(instance)
    End Sub
    Public Shared Function Unregister() As Boolean
        Return CriteriaOperator.UnregisterCustomFunction(instance)
    End Function
    Public ReadOnly Property Category As FunctionCategory Implements ICustomFunctionOperatorBrowsable.Category
        Get
            Return FunctionCategory.DateTime
        End Get
    End Property
    Public ReadOnly Property Description As String Implements ICustomFunctionOperatorBrowsable.Description
        Get
            Return FunctionName
        End Get
    End Property
    ''' <summary>
    ''' Exactly one operand is accepted, which matches MinOperandCount and MaxOperandCount.
    ''' </summary>
    Public Function IsValidOperandCount(ByVal count As Integer) As Boolean Implements ICustomFunctionOperatorBrowsable.IsValidOperandCount
        Return count = 1
    End Function
    Public Function IsValidOperandType(ByVal operandIndex As Integer, _
      ByVal operandCount As Integer, ByVal type As Type) As Boolean _
      Implements ICustomFunctionOperatorBrowsable.IsValidOperandType
        ' The operand must be Date, whatever its index.
        Return type Is GetType(Date)
    End Function
    Public ReadOnly Property MaxOperandCount As Integer Implements ICustomFunctionOperatorBrowsable.MaxOperandCount
        Get
            Return 1
        End Get
    End Property

    Public ReadOnly Property MinOperandCount As Integer Implements ICustomFunctionOperatorBrowsable.MinOperandCount
        Get
            Return 1
        End Get
    End Property

    Public Function Evaluate(ByVal ParamArray operands As Object()) As Object Implements ICustomFunctionOperatorBrowsable.Evaluate
        Dim datum As Date = Convert.ToDateTime(operands(0))
        Return True
    End Function
    Public ReadOnly Property Name As String Implements ICustomFunctionOperatorBrowsable.Name
        Get
            Return FunctionName
        End Get
    End Property

    Public Function ResultType(ByVal ParamArray operands As Type()) As Type Implements ICustomFunctionOperatorBrowsable.ResultType
        Return GetType(Boolean)
    End Function


    ''' <summary>
    ''' Translates the call into SQL for the given provider, inserting the already formatted operand
    ''' into a week-number comparison with the server's current date. For example,
    ''' MSSqlConnectionProvider with operand [Datum] gives
    ''' DATEPART(wk,[Datum])=DATEPART(wk,GETDATE()).
    ''' </summary>
    Public Function Format(ByVal providerType As Type, ByVal ParamArray operands As String()) As String Implements ICustomFunctionOperatorFormattable.Format
        If providerType Is GetType(MySqlConnectionProvider) Then
            Return String.Format("WEEK({0})=WEEK(NOW())", operands(0))
        ElseIf providerType Is GetType(MSSqlConnectionProvider) Then
            Return String.Format("DATEPART(wk,{0})=DATEPART(wk,GETDATE())", operands(0))
        ElseIf providerType Is GetType(MSSqlCEConnectionProvider) Then
            Return String.Format("DATEPART(wk,{0})=DATEPART(wk,GETDATE())", operands(0))
        ElseIf providerType Is GetType(PostgreSqlConnectionProvider) Then
            Return String.Format("EXTRACT(WEEK FROM {0})=EXTRACT(WEEK FROM NOW())", operands(0))
        ElseIf providerType Is GetType(FirebirdConnectionProvider) Then
            Return String.Format("EXTRACT(WEEK FROM {0})=EXTRACT(WEEK FROM date 'Now')", operands(0))


        End If
        ' Providers not listed above get an empty string.
        Return ""
    End Function

End Class
