' Adds a record-picker to a DevExpress lookup editor bound to XPO data: an ellipsis button or the
' F3 key opens a modal grid form, and the chosen record is written back into the editor.
' OtvorVyber reads the editor's DataSource to decide three things: which persistent class the grid
' shows, which criteria it uses and which unit of work it runs in. After the dialog closes, it
' stores either the selected object or its Guid key, depending on the source type. It then rebinds
' or reloads the list. The EditValueChangedVyberZGridu event tells listeners whether the pick
' replaced the previous value.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Reflection

<ToolboxBitmap(GetType(DevExpress.XtraEditors.LookUpEdit)),
    ToolboxItem(True)>
Public Class bLookUpEditXpc
    Inherits bLookUpEditBase

    ''' <summary>
    ''' Created in AddButons with the tag "...". OnCreateControl finds the button by that tag to
    ''' give it a tooltip or hide it, so the tag must not change.
    ''' </summary>
    Public EllipsisButton As New DevExpress.XtraEditors.Controls.EditorButton
    Public DefaultButton As New DevExpress.XtraEditors.Controls.EditorButton

    ''' <summary>
    ''' Pouzije Datasource lov.a ten sa nerefreshuje po vybere z Gridu
    ''' Ine aplikacie to vyuzvaju pre ciselniky, ktore uz su negne nacitane v DataSource, takze nepotrebuju cez click nacitat znova zo serveru
    ''' </summary>
    Public PouzitDatasourceDoVyberu As Boolean = False


    ''' <summary>
    ''' Reads oPomocnyObjekt from the hosting form. FindForm must return a bXtraForm, because
    ''' DirectCast throws on any other form and the next line fails on Nothing. The value is handed
    ''' to the generic frmVyberZGridu constructor.
    ''' </summary>
    Public ReadOnly Property EditPomocnyObject As Object
        Get
            Dim oform As bXtraForm = DirectCast(Me.FindForm(), ObneDor.Fw.Win.bXtraForm)

            Return oform.oPomocnyObjekt
        End Get
    End Property

    ''' <summary>
    ''' Raised only after an OK pick that is kept. The second argument is True when the pick changed
    ''' EditValue and False when it matched the value already held.
    ''' </summary>
    Public Event EditValueChangedVyberZGridu(sender As Object, RovnakyVyber As Boolean)

    Sub New()
        MyBase.New()

        ' Removed again in Page_Disposed. Because the handler is Overridable, subclasses can
        ' change what a button press does.
        AddHandler Me.Properties.ButtonClick, AddressOf BLookUp_Vyber_Click

    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        '1. tvori sa buttony

        ' ak neexistuje ziadne tlacitko, tak je nahodou na zaciatku kind <> default
        Me.ToolTip = Nothing

        If Not Systemove.IsDesignMode Then

            ' Only the first existing button is reset to Default; any further buttons keep their
            ' kind. AddButons then appends the ellipsis after them.
            If Me.Properties.Buttons.Count > 0 Then
                Me.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Default
            End If

            Call AddButons()

            ' Buttons are matched by tag, not by kind. If VypniTriBodkyTlacitka is set, the
            ' ellipsis is hidden here and BLookUp_KeyUp ignores F3, so the picker cannot be
            ' reached at all.
            For Each oButton As DevExpress.XtraEditors.Controls.EditorButton In Me.Properties.Buttons
                If oButton.Tag IsNot Nothing Then
                    If oButton.Tag.Equals("...") Then
                        oButton.ToolTip = My.Resources.Číselník_F3
                        If VypniTriBodkyTlacitka Then
                            oButton.Visible = False
                        End If
                    End If
                End If
            Next

            ' Applies the framework's read-only colouring. This is skipped in design mode, like
            ' the button setup.
            Call SpolFun.SetReadonlyColors(Me, False)
        End If

    End Sub

    Private Sub AddButons()
        If Not Systemove.IsDesignMode Then
            Me.EllipsisButton.Kind = ButtonPredefines.Ellipsis
            Me.EllipsisButton.Tag = "..."
            Me.EllipsisButton.Visible = True
            Me.EllipsisButton.Enabled = True
            Me.Properties.Buttons.Add(Me.EllipsisButton)
        End If

    End Sub

    ''' <summary>
    ''' F3 opens the same picker as the ellipsis. Here sender is the editor itself, which OtvorVyber
    ''' casts to bLookUpEditXpc.
    ''' </summary>
    Public Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            If Me.VypniTriBodkyTlacitka Then
                Exit Sub
            End If

            Call OtvorVyber(sender)
        End If
    End Sub


    Public Overridable Sub BLookUp_Vyber_Click(sender As Object, e As ButtonPressedEventArgs)

        ' Only Ellipsis-kind buttons open the picker; presses on other kinds do nothing here.
        If e.Button.Kind = ButtonPredefines.Ellipsis Then

            Call OtvorVyber(sender)
        End If
    End Sub

    ''' <summary>
    ''' Builds the selection grid and shows it modally, then applies the pick and refreshes the
    ''' editor's data source. The type of Properties.DataSource decides every branch, so the checks
    ''' at the start, after OK, after Cancel and at the end must stay in step.
    ''' </summary>
    Private Sub OtvorVyber(sender As Object)


        Dim CurrentEditObject As XPObjectBase = Nothing
        Dim CurrentLookUpEdit As bLookUpEditXpc
        Dim EditObject As XPObjectBase
        Dim GridSubor As System.Type
        Dim GridData As UnitOfWorkSun = Nothing
        Dim Collection As XPCollectionSun
        Dim GridCriteria As CriteriaOperator = Nothing

        ' When the parent form holds an XPObjectObneDor edit object, the grid gets a new unit of
        ' work of that object's session type. Otherwise it uses TypUow.
        If Me.MaEditObject(sender) Then
            ' This is late-bound through sender.parent.parentform and needs Option Strict Off.
            ' MaEditObject has already confirmed the chain leads to an XPObjectObneDor.
            GridData = Activator.CreateInstance(CType(sender.parent.parentform, Object).editobject.session.GetType(),
                     EditAplikaciaData)
        Else
            GridData = Activator.CreateInstance(EditAplikaciaData.SpolocneAppData.TypUow, EditAplikaciaData)

        End If


        CurrentLookUpEdit = CType(sender, bLookUpEditXpc)


        ' For query and server-mode sources, the list holds keys, so a fresh collection of
        ' EditValueObjectType is built in the new unit of work.
        If TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPQueryBase Then

            Collection = New ObneDor.Fw.Data.XPCollectionSun(GridData, Me.EditValueObjectType)

            GridSubor = Me.EditValueObjectType

        ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is ObneDor.Fw.Data.LinqServerModeSourceSun Then
            Collection = New ObneDor.Fw.Data.XPCollectionSun(GridData, Me.EditValueObjectType)
            ' Copies the server-mode source's WhereCriteria so the grid offers the same filtered
            ' set the dropdown shows.
            Collection.Criteria = DirectCast(CurrentLookUpEdit.Properties.DataSource, LinqServerModeSourceSun).QueryHelper.WhereCriteria
            GridSubor = Collection.ObjectType
            GridCriteria = Collection.Criteria

        ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is ArrayList Then
            ' An ArrayList source gets no picker. The method leaves before any form is created or
            ' any source is touched.
            Exit Sub
        Else

            If TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPView Then
                Collection = New ObneDor.Fw.Data.XPCollectionSun(GridData, Me.EditValueObjectType)

                GridSubor = Me.EditValueObjectType
                GridCriteria = DirectCast(CurrentLookUpEdit.Properties.DataSource, DevExpress.Xpo.XPView).Criteria
            Else

                ' Any remaining source is used as an XPCollectionSun directly. Its class and
                ' criteria drive the grid, and its session is later used to fetch the pick.
                Collection = CurrentLookUpEdit.Properties.DataSource
                GridSubor = Collection.ObjectType
                GridCriteria = Collection.Criteria
            End If

        End If

        If GridData Is Nothing Then
            GridData = Collection.Session
        End If

        ' zisti, ci je v databaze vybrany zaznam
        If Not DataSpolFun.MaHodnotu(CurrentLookUpEdit.EditValue) Then
            CurrentEditObject = Nothing
        Else
            If TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPQueryBase Then
                'ak je datasource XPqueryBase- tak editvalue pouzit, tj nascitat 

                CurrentEditObject = CurrentLookUpEdit.EditValueObject
            ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is LinqServerModeSourceSun Then
                CurrentEditObject = CurrentLookUpEdit.EditValueObject
            ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPView Then
                CurrentEditObject = CurrentLookUpEdit.EditValueObject
            Else
                CurrentEditObject = CType(CurrentLookUpEdit.EditValue, XPObjectBase)
            End If
        End If

        Dim LinkForm As bXtraForm
        Dim xxx As System.Type = Nothing
        ' LinkForm Display
        Dim ff = GridData.Dictionary.GetClassInfo(GridSubor).ClassType.GetField("GridForm")
        If Not ff Is Nothing Then
            xxx = CType(ff.GetValue(Nothing), System.Type)
        End If
        Dim LinkFormChange As Boolean = False
        If Not xxx Is Nothing Then
            Dim CustomGridParamType() As Object = Nothing
            Dim Gparam = New GridFormParametre()

            Gparam.PomocnyObjekt = Me.PomocnyObjekt

            ' Vyber mode opens the grid for choosing. A read-only editor forces view-only mode,
            ' and OidEditObjectu passes the current record's key to the grid.
            Gparam.RezimFormu = eFormRezim.Vyber

            Gparam.Criteria = GridCriteria
            Gparam.DajLenPrezeranie = Me.DajLenPrezeranie
            If Me.Properties.ReadOnly Then
                Gparam.DajLenPrezeranie = True
            End If

            If Not CurrentEditObject Is Nothing Then
                If TypeOf CurrentEditObject Is XPObjectBase Then
                    Gparam.OidEditObjectu = CType(CurrentEditObject, XPObjectBase).Oid
                End If

            End If
            Gparam.VolajuciPrvok = Me
            CustomGridParamType = _
                New Object() {Me.EditAplikaciaWin, Gparam}
            LinkForm = Activator.CreateInstance((xxx), CustomGridParamType)
        Else

            ' Marks the generic form so that ReadStlpceSort runs after an OK pick on a collection
            ' source.
            LinkFormChange = True
            LinkForm = New frmVyberZGridu(GridSubor, GridData, EditAplikaciaWin, GridCriteria, Me.EditPomocnyObject, 0D)
            Dim GridParam = New GridFormParametre()

            GridParam.PomocnyObjekt = Me.PomocnyObjekt

            GridParam.RezimFormu = eFormRezim.Vyber

            GridParam.Criteria = GridCriteria
            GridParam.DajLenPrezeranie = Me.DajLenPrezeranie
            If Me.Properties.ReadOnly Then
                GridParam.DajLenPrezeranie = True
            End If

            If Not CurrentEditObject Is Nothing Then
                If TypeOf CurrentEditObject Is XPObjectBase Then
                    GridParam.OidEditObjectu = CType(CurrentEditObject, XPObjectBase).Oid
                End If

            End If

            GridParam.VolajuciPrvok = Me
            CType(LinkForm, frmVyberZGridu).GridFormParam = GridParam
        End If

        ' Whatever the result, the form is disposed after the Select.
        Select Case LinkForm.ShowDialogSun(Me)

            Case Windows.Forms.DialogResult.OK

                ' Or evaluates both sides. A read-only editor never takes a pick, even on OK, and
                ' then skips the rebinding below.
                If CType(LinkForm, bXtraForm).GridPanel.VybranyObject Is Nothing Or Me.Properties.ReadOnly Then

                    Exit Select
                End If

                If TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPQueryBase Then
                    Dim qb As DevExpress.Xpo.XPQueryBase
                    qb = CurrentLookUpEdit.Properties.DataSource
                    ' Setting DataSource to Nothing and then back makes the editor rebind, so the
                    ' list is re-read before the selected key is assigned.
                    CurrentLookUpEdit.Properties.DataSource = Nothing
                    'query ma NonPresistent Mnozinu- a tym padom musíme použit
                    'ak close query- v pripade vyberu zaznamu uvedieme do stavu
                    CurrentLookUpEdit.Properties.DataSource = qb
                    PriradEditvalue(sender, CurrentLookUpEdit, CType(LinkForm, bXtraForm))
                ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPView Then

                    Dim dt As DevExpress.Xpo.XPView

                    dt = CurrentLookUpEdit.Properties.DataSource
                    ' An XPView is reloaded in place instead of being detached.
                    dt.Reload()
                    PriradEditvalue(sender, CurrentLookUpEdit, CType(LinkForm, bXtraForm))

                ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is LinqServerModeSourceSun Then

                    Dim qb As LinqServerModeSourceSun
                    qb = CurrentLookUpEdit.Properties.DataSource
                    CurrentLookUpEdit.Properties.DataSource = Nothing
                    ' The server-mode source gets a new query from its QueryHelper before it is
                    ' reattached, so the rebind runs a fresh query.
                    qb.QueryableSource = qb.QueryHelper.GetQuery
                    'query ma NonPresistent Mnozinu- a tym padom musíme použit
                    'ak close query- v pripade vyberu zaznamu uvedieme do stavu
                    CurrentLookUpEdit.Properties.DataSource = qb
                    PriradEditvalue(sender, CurrentLookUpEdit, CType(LinkForm, bXtraForm))
                Else

                    If Not PouzitDatasourceDoVyberu Then
                        ' Fetches the pick by Oid in the collection's own session, so the value
                        ' belongs to the same session as the list. With PouzitDatasourceDoVyberu
                        ' set, the grid's object is used as is.
                        EditObject = Collection.Session.GetObjectByKey(GridSubor, CType(CType(LinkForm, bXtraForm).GridPanel.VybranyObject, XPObjectBase).Oid)
                    Else
                        EditObject = CType(LinkForm, bXtraForm).GridPanel.VybranyObject
                    End If


                    If LinkFormChange = True Then
                        Call SpolFun.ReadStlpceSort(Me, CType(LinkForm, bXtraForm).aplikaciadata, GridSubor)
                    End If

                    'vo vyberovom formulari je reload aj object

                    If Not PouzitDatasourceDoVyberu Then EditObject.Reload()

                    If Not EditObject Is Nothing Then

                        ' priradit vybrany Edit Object aktualnemu Value Combo Boxu do EditValue
                        If (CurrentLookUpEdit.EditValue Is Nothing) Then CurrentLookUpEdit.EditValue = EditObject
                        ' Values are compared by their ToString text. If EditValue was Nothing,
                        ' the line above has just set it to EditObject, so the texts match and the
                        ' event fires with False.
                        If CurrentLookUpEdit.EditValue.ToString <> EditObject.ToString Then
                            CurrentLookUpEdit.EditValue = EditObject
                            RaiseEvent EditValueChangedVyberZGridu(sender, True)
                        Else
                            RaiseEvent EditValueChangedVyberZGridu(sender, False)
                        End If

                    End If
                End If
            ' Cancel still refreshes list sources, using the same detach-and-reattach steps as OK.
            ' XpViewSun sources are left untouched.
            Case Windows.Forms.DialogResult.Cancel
                If TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPQueryBase Then
                    Dim qb As DevExpress.Xpo.XPQueryBase
                    qb = CurrentLookUpEdit.Properties.DataSource
                    CurrentLookUpEdit.Properties.DataSource = Nothing

                    'query ma NonPresistent Mnozinu- a tym padom musíme použit
                    'ak close query- v pripade vyberu zaznamu uvedieme do stavu
                    CurrentLookUpEdit.Properties.DataSource = qb

                ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is LinqServerModeSourceSun Then

                    Dim qb As LinqServerModeSourceSun
                    qb = CurrentLookUpEdit.Properties.DataSource
                    CurrentLookUpEdit.Properties.DataSource = Nothing
                    qb.QueryableSource = qb.QueryHelper.GetQuery
                    'query ma NonPresistent Mnozinu- a tym padom musíme použit
                    'ak close query- v pripade vyberu zaznamu uvedieme do stavu
                    CurrentLookUpEdit.Properties.DataSource = qb

                Else

                    If TypeOf CurrentLookUpEdit.Properties.DataSource Is ObneDor.Fw.Data.XpViewSun Then
                        Exit Select
                    End If

                    If Not PouzitDatasourceDoVyberu Then CurrentLookUpEdit.Properties.DataSource.Reload()
                End If


        End Select
        ' zavriet vyberovy povodny Form
        Call LinkForm.Dispose()

        ' Query and server-mode sources were already rebound above. For all other sources, the
        ' Collection built or taken earlier is reloaded so its element count is not kept stale.
        If TypeOf CurrentLookUpEdit.Properties.DataSource Is DevExpress.Xpo.XPQueryBase Then
            Exit Sub
        ElseIf TypeOf CurrentLookUpEdit.Properties.DataSource Is LinqServerModeSourceSun Then
            Exit Sub
        End If

        'aj ked data source je odvoneny od xpobjectBase-ej, tak musi byt reload - nemoze si ponechat pocet 
        'elementov
        If Not PouzitDatasourceDoVyberu Then Collection.Reload()

    End Sub

    ''' <summary>
    ''' Uses late binding to check three things on the parent form: it has a public instance
    ''' EditObject property, the property is not Nothing, and the value is an XPObjectObneDor. Only
    ''' then does OtvorVyber use that object's session type.
    ''' </summary>
    Private Function MaEditObject(ByVal sender) As Boolean

        If sender.parent.parentform.GetType().GetProperty("EditObject", System.Reflection.BindingFlags.Public Or _
            System.Reflection.BindingFlags.Instance) Is Nothing Then
            Return False
        End If

        If IsNothing(sender.parent.parentform.editobject) Then
            Return False
        End If

        If TypeOf (sender.parent.parentform.editobject) IsNot XPObjectObneDor Then
            Return False
        End If

        Return True
    End Function



    ''' <summary>
    ''' Used for sources whose EditValue is a Guid key. A grid pick whose Oid is Guid.Empty is
    ''' ignored.
    ''' </summary>
    Private Sub PriradEditvalue(ByVal sender As Object, ByVal CurrentLookUpEdit As bLookUpEditXpc, ByVal LinkForm As bXtraForm)

        Dim lcOidEditObjektu As Guid

        lcOidEditObjektu = CType(LinkForm.GridPanel.VybranyObject, XPObjectBase).Oid

        If lcOidEditObjektu = Guid.Empty Then Exit Sub

        ' A Nothing EditValue converts to Guid.Empty, so an empty editor first takes the new key.
        ' The comparison below then finds them equal. Example: EditValue Nothing, pick Oid X, then
        ' EditValue becomes X, ProcessEditValueChanged runs and the event gets False.
        If (CType(CurrentLookUpEdit.EditValue, Guid) = Guid.Empty) Then CurrentLookUpEdit.EditValue = lcOidEditObjektu

        If CType(CurrentLookUpEdit.EditValue, Guid) <> lcOidEditObjektu Then
            CurrentLookUpEdit.EditValue = lcOidEditObjektu
            RaiseEvent EditValueChangedVyberZGridu(sender, True)
        Else
            ' Forces the editor's change processing even when the key is unchanged, so dependent
            ' logic still runs after a repeated pick.
            ProcessEditValueChanged(Me, True)
            RaiseEvent EditValueChangedVyberZGridu(sender, False)
        End If

    End Sub


    ''' <summary>
    ''' XpViewSun is checked first so it goes through its own aplkCriteria. A plain XPView takes the
    ''' criteria and reloads. Any other source is left unchanged.
    ''' </summary>
    Public Sub aplkViewCriteria(lcriteria As CriteriaOperator)
        If Not Me.Properties.DataSource Is Nothing And TypeOf (Me.Properties.DataSource) Is XpViewSun Then
            DirectCast(Me.Properties.DataSource, XpViewSun).aplkCriteria(lcriteria)
        ElseIf Not Me.Properties.DataSource Is Nothing And TypeOf (Me.Properties.DataSource) Is DevExpress.Xpo.XPView Then
            DirectCast(Me.Properties.DataSource, DevExpress.Xpo.XPView).Criteria = lcriteria
            DirectCast(Me.Properties.DataSource, DevExpress.Xpo.XPView).Reload()
        End If

    End Sub

    Protected Overrides Function ProcessKeyMessage(ByRef m As System.Windows.Forms.Message) As Boolean

        Return MyBase.ProcessKeyMessage(m)

    End Function

    Private Sub bLookUpEditXpc_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.QueryCloseUp

    End Sub

    Private Sub bLookUpEditXpc_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.QueryPopUp

    End Sub

    ''' <summary>
    ''' Detaches the ButtonClick handler that the constructor added.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        If Not IsNothing(Me.Properties) Then
            RemoveHandler Me.Properties.ButtonClick, AddressOf BLookUp_Vyber_Click
        End If
    End Sub

End Class
