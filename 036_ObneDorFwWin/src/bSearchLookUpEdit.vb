' Extends a DevExpress search lookup editor so that an ellipsis button or F3 opens a modal
' selection window, and the object picked there is written back as the edit value. The window is
' either the grid form type that the edited object's class names in a shared GridForm field, or a
' generic frmVyberZGridu. OtvorVyber drives the whole path: it reads the filter and session type
' from the data source, opens the window, applies the choice, raises EditValueChangedVyberZGridu
' and MenilNaVyberovomGride, and then reloads the source. F2 cycles the find panel's filter
' condition. Enter in the popup's find box accepts the first row through the value and
' shouldAcceptValue fields that textEdit_KeyDown and OnPopupClosing share. The form-related
' properties cast FindForm to bXtraForm, so the control must be placed on such a form.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.SearchLookUpEdit)), System.ComponentModel.ToolboxItem(True)>
Public Class bSearchLookUpEdit
    ''' <summary>
    ''' The shared default controller is kept here so that Page_Disposed can detach the handler that
    ''' New attached to it.
    ''' </summary>
    Dim defController As ToolTipController
    ''' <summary>
    ''' OtvorVyber opens this selection window and disposes it after use, unless the window was
    ''' supplied through OknoZVonka.
    ''' </summary>
    Dim LinkForm As bXtraForm
    Dim FocusedRow As Object
    ''' <summary>
    ''' OtvorVyber reads this filter from the data source and passes it on to the selection window.
    ''' </summary>
    Dim Criteria As CriteriaOperator
    ''' <summary>
    ''' Ak true tak sa bude BAZA_READY pozerat na hodnotu formu a Visible komponenty nerata
    ''' </summary>
    ''' <remarks></remarks>
    Public jeViditelny As Boolean = True

    ''' <summary>
    ''' AddButtons creates this button; BLookUp_Vyber_Click reacts to it because its kind is
    ''' Ellipsis.
    ''' </summary>
    Public NewButton As DevExpress.XtraEditors.Controls.EditorButton

    Public Sub BLookUp_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' The handler detaches itself on the first click, so it runs at most once per instance and
        ' does nothing more.
        RemoveHandler ButtonClick, AddressOf BLookUp_ButtonClick
    End Sub

    Public Sub BLookUp_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' Only a bare F2 with no Ctrl, Alt or Shift switches the search mode; every other key is
        ' ignored.
        If e.Control Then Exit Sub
        If e.Alt Then Exit Sub
        If e.Shift Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F2
                PrepniSposobVyhladavania()
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' OnCreateControl shows this base text alone, and PrepniSposobVyhladavania uses it as the
    ''' first part of its tooltip.
    ''' </summary>
    Private Property ZakladnyToolTipSposobFiltrovaniaText As String = "Prepnutie spôsobu filtrovania cez F2 - základné/začína na/obsahuje/rovná sa/ako (""like %"")"
    ''' <summary>
    ''' Moves to the next of the five conditions and wraps around at the end. For example,
    ''' StartsWith (index 1) becomes Contains (index 2), and Like (index 4) gives 5, which equals
    ''' Count, so it becomes Default. A condition that is not in the list gives IndexOf -1 and
    ''' therefore also index 0.
    ''' </summary>
    Private Sub PrepniSposobVyhladavania()
        Dim liSposoby As New List(Of FilterCondition) From {FilterCondition.Default, FilterCondition.StartsWith, FilterCondition.Contains, FilterCondition.Equals, FilterCondition.Like}
        Dim posledny As FilterCondition = Me.Properties.View.OptionsFind.Condition
        Dim inde = liSposoby.IndexOf(posledny)
        Dim novyIndex As Integer = inde + 1
        If liSposoby.Count = novyIndex Then
            novyIndex = 0
        End If
        PrepniSposobVyhladavania(liSposoby.Item(novyIndex))
    End Sub

    ''' <summary>
    ''' Being Async Sub, this runs fire-and-forget. It returns to the caller at the Await, and after
    ''' 750 ms it continues on the UI thread to hide the hint. The null-conditional call covers a
    ''' controller that has been cleared in the meantime.
    ''' </summary>
    Private Async Sub PrepniSposobVyhladavania(sposob As FilterCondition)
        Me.Properties.View.OptionsFind.Condition = sposob
        Dim popisSposobu As String = String.Empty
        Select Case sposob
            Case FilterCondition.Default
                popisSposobu = "základné"
            Case FilterCondition.StartsWith
                popisSposobu = "začína na"
            Case FilterCondition.Contains
                popisSposobu = "obsahuje"
            Case FilterCondition.Equals
                popisSposobu = "rovná sa"
            Case FilterCondition.Like
                popisSposobu = "ako (""like %"")"
        End Select
        ' The tooltip ends up as the base text, a blank line and then, for example, aktuálne
        ' použité: "obsahuje".
        Me.ToolTip = String.Format("{0}{1}{2}aktuálne použité: ""{3}""", ZakladnyToolTipSposobFiltrovaniaText, vbCrLf, vbCrLf, popisSposobu)
        ToolTipController.ShowHint(String.Format("Spôsob hľadania: {0}", popisSposobu), Me, ToolTipLocation.BottomLeft)
        Await Task.Delay(750)
        ToolTipController?.HideHint()
    End Sub

    ''' <summary>
    ''' Empty handler; New attaches it and Page_Disposed detaches it.
    ''' </summary>
    Public Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)
    End Sub

    Public Overridable Sub BLookUp_Vyber_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' Only Ellipsis buttons open the selection, so any other button keeps its default
        ' behaviour.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            OtvorVyber(sender)
        End If
    End Sub

    Private Sub bLookUpEditBase_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' Both keys are handled on release: Delete clears the value, and F3 opens the selection
        ' unless VypniTriBodkyTlacitka is set.
        If e.KeyCode = Keys.Delete Then
            EditValue = Nothing
        End If
        If (e.KeyCode = Keys.F3 AndAlso VypniTriBodkyTlacitka = False) Then
            OtvorVyber(sender)
        End If
    End Sub

    Protected Overrides Sub OnPreviewKeyDown(e As PreviewKeyDownEventArgs)
        MyBase.OnPreviewKeyDown(e)
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' The buttons are added when the control is created, not in New. A read-only state set
        ' before this point is therefore reflected in NewButton.Enabled.
        AddButtons()
        If Not (Me.EditValueObjectType Is Nothing) Then
            ' The type is matched by the suffix of its name. Both application flags can apply; if
            ' both are set, Equals wins because it is applied second. EditAplikaciaData needs the
            ' control to be on a bXtraForm at this point.
            If Me.EditValueObjectType.ToString.EndsWith("tOrganizacia") Then
                Me.ToolTip = ZakladnyToolTipSposobFiltrovaniaText
                If EditAplikaciaData.SpolocneAppData.FarbyLux Then
                    PrepniSposobVyhladavania(FilterCondition.StartsWith)
                End If
                If EditAplikaciaData.SpolocneAppData.Mipek Then
                    ' Searching is limited to these two columns.
                    Me.Properties.View.OptionsFind.FindFilterColumns = "IdOrganizacie;Nazov"
                    PrepniSposobVyhladavania(FilterCondition.Equals)
                End If
            End If
        End If
    End Sub


    Public Sub New()
        ' All of these settings apply only at run time, so the designer sees the plain editor.
        If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
            Me.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            ' OtvorVyber treats the string "-" as "no object", which matches this null text.
            Me.Properties.NullText = "-"
            Me.EnterMoveNextControl = True
            Me.Properties.AllowNullInput = DefaultBoolean.True
            Me.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            ' The text box is hidden, so the user cannot type a value and must use the popup or
            ' the selection window.
            Me.Properties.TextEditStyle = TextEditStyles.HideTextEditor
            Me.Properties.ImmediatePopup = True
            '21.4.2017
            Me.Hodnoty = New ControlsHodnoty(Me)
            AddHandler Properties.ButtonClick, AddressOf BLookUp_Vyber_Click
            AddHandler KeyUp, AddressOf BLookUp_KeyUp
            AddHandler KeyDown, AddressOf BLookUp_KeyDown
            AddHandler MyBase.ButtonClick, AddressOf BLookUp_ButtonClick

            ' Every instance attaches a handler to the shared default controller, which would keep
            ' receiving events for this control until Page_Disposed removes the handler.
            defController = ToolTipController.DefaultController
            Dim novySuperTip As New SuperToolTip
            ToolTipController = defController
            SuperTip = novySuperTip
            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow

            Me.Properties.AppearanceFocused.BackColor = ObneDor.Fw.Win.Skin.GetFarbaFocusedControl
            ' The focused background colour always comes from the skin, but whether it is used
            ' depends on an application-wide setting.
            Me.Properties.AppearanceFocused.Options.UseBackColor = ObneDor.Fw.Base.AplikaciaBase.PouzitFarbuAktivnyPrvok

        End If
    End Sub

    ''' <summary>
    ''' Overridable, so subclasses can add other buttons. Enabled is assigned twice; only the second
    ''' assignment, based on ReadOnly at that moment, takes effect.
    ''' </summary>
    Protected Overridable Sub AddButtons()
        If (ObneDor.Fw.Base.Systemove.IsDesignMode = False) Then

            NewButton = New DevExpress.XtraEditors.Controls.EditorButton
            NewButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            NewButton.Visible = True
            NewButton.Enabled = True
            NewButton.Enabled = Not Me.Properties.ReadOnly
            NewButton.ToolTip = My.Resources.Číselník_F31
            Properties.Buttons.Add(NewButton)
        End If
    End Sub

    ''' <summary>
    ''' In the shown code only the F3 path checks this flag; clicking the ellipsis button does not.
    ''' </summary>
    Public Property VypniTriBodkyTlacitka As Boolean = False
    ''' <summary>
    ''' When True, the source filter is left out of GridFormParametre.Criteria. The generic
    ''' frmVyberZGridu still receives Criteria through its constructor.
    ''' </summary>
    Public Property CriteriaIgnorovat As Boolean = False

    Public DefaultButton As DevExpress.XtraEditors.Controls.EditorButton

    ''' <summary>
    ''' Aplika#Win odkial som klikol
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property EditAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin
        Get
            Dim aaa As bXtraForm
            Dim aa As System.Windows.Forms.Form
            ' If the control is not on any form, FindForm returns Nothing and the member access
            ' fails; a form of any other type fails the cast. The next two properties use the same
            ' lookup.
            aa = Me.FindForm
            aaa = CType(aa, bXtraForm)
            Return aaa.AplikaciaWin
        End Get
    End Property
    ''' <summary>
    ''' Aplkacia#Data z okna v ktorom som
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property EditAplikaciaData As AplikaciaData
        Get
            Dim aaa As bXtraForm
            Dim aa As System.Windows.Forms.Form
            aa = Me.FindForm
            aaa = CType(aa, bXtraForm)
            Return aaa.AplikaciaData
        End Get
    End Property
    ''' <summary>
    ''' Pomocny objekt z okna v ktorom som
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property EditPomocnyObject As Object
        Get
            Dim aaa As bXtraForm
            Dim aa As System.Windows.Forms.Form
            aa = Me.FindForm
            aaa = CType(aa, bXtraForm)
            Return aaa.oPomocnyObjekt
        End Get
    End Property

    ''' <summary>
    ''' Passed as ParentObject only to grid forms declared by the class, not to the generic window.
    ''' </summary>
    Protected Property MyParentObject As XPObjectObneDor

    ''' <summary>
    ''' Vynulovat is True when the selection changed the value and False when the same object was
    ''' chosen again.
    ''' </summary>
    Public Event EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean)

    Private _OknoZVonka As Boolean
    ''' <summary>
    ''' When True, DajOknoZVonka supplies the selection window, and OtvorVyber releases it without
    ''' disposing it.
    ''' </summary>
    Public Property OknoZVonka As Boolean
        Get
            Return _OknoZVonka
        End Get
        Set(value As Boolean)
            _OknoZVonka = value
        End Set
    End Property

    ''' <summary>
    ''' Empty by default. An override must assign lOkno, because OtvorVyber then shows LinkForm as a
    ''' modal dialog.
    ''' </summary>
    Protected Overridable Sub DajOknoZVonka(ByRef lOkno As bXtraForm, lGridForm As System.Type, oParametre As Object())
    End Sub

    Protected Sub OtvorVyber(sender As Object, Optional NepouzitKriteria As Boolean = False)
        Dim ObjekStary As XPObjectBase = Nothing
        ' The sender is cast, so it has to be a SearchLookUpEdit.
        Dim sls As DevExpress.XtraEditors.SearchLookUpEdit = CType(sender, DevExpress.XtraEditors.SearchLookUpEdit)

        Dim Source As Object = sls.Properties.DataSource
        ' Each of the three source kinds stores its filter in a different place; any other source
        ' gives no filter.
        If TypeOf (Source) Is DevExpress.Xpo.XPServerCollectionSource Then
            Criteria = DirectCast(Source, DevExpress.Xpo.XPServerCollectionSource).FixedFilterCriteria
        ElseIf TypeOf Source Is DevExpress.Xpo.XPCollection Then
            Criteria = DirectCast(Source, DevExpress.Xpo.XPCollection).Criteria
        ElseIf TypeOf Source Is LinqInstantFeedbackSourceSun Then
            Criteria = CType(Source, LinqInstantFeedbackSourceSun).QueryHelper.WhereCriteria
        Else
            Criteria = Nothing
        End If


        If NepouzitKriteria Then Criteria = Nothing

        Dim EditObjectType As Type
        If Me.EditValueObjectType Is Nothing Then
            ' This is a late-bound call, so a source without an ObjectType member fails at run
            ' time.
            EditObjectType = Source.ObjectType
        Else
            EditObjectType = Me.EditValueObjectType
        End If

        Dim EditSessionType As Type = Nothing

        Dim aa As Object
        ' Late-bound walk through parent, parentform and editobject. If the surrounding form edits
        ' an object, that object's session type wins; otherwise the source's session type is used.
        ' If nothing matches, EditSessionType stays Nothing and CreateInstance throws.
        aa = sender.parent
        aa = aa.parentform
        aa = aa.editobject
        If IsNothing(aa) = False Then
            EditSessionType = sender.parent.parentform.editobject.session.gettype
        Else
            If TypeOf Source Is LinqInstantFeedbackSourceSun Then
                EditSessionType = CType(Source, LinqInstantFeedbackSourceSun).QueryHelper.Uow.GetType()
            ElseIf TypeOf Source Is DevExpress.Xpo.XPServerCollectionSource Then
                EditSessionType = DirectCast(Source, DevExpress.Xpo.XPServerCollectionSource).Session.GetType
            ElseIf TypeOf Source Is DevExpress.Xpo.XPCollection Then
                EditSessionType = DirectCast(Source, DevExpress.Xpo.XPCollection).Session.GetType
            End If

        End If

        Dim ses As UnitOfWorkSun
        ' Only the session type is reused. A new unit of work of that type is created, so the type
        ' needs a constructor that takes the application data.
        ses = CType(Activator.CreateInstance(EditSessionType, New Object() {EditAplikaciaData}), UnitOfWorkSun)

        Dim EditObjekt As XPObjectBase

        ' Nothing, DBNull, "-" and any other string mean "no current object". A Guid is resolved
        ' through EditValueObject, and any other value is taken as the object itself.
        If sls.EditValue Is Nothing Then
            EditObjekt = Nothing
        Else
            If sls.EditValue.GetType Is GetType(System.DBNull) Then
                EditObjekt = Nothing
            ElseIf sls.EditValue.GetType Is GetType(String) AndAlso sls.EditValue = "-" Then
                EditObjekt = Nothing
            ElseIf sls.EditValue.GetType Is GetType(Guid) Then
                EditObjekt = Me.EditValueObject
            ElseIf sls.EditValue.GetType Is GetType(String) Then
                EditObjekt = Nothing
            Else
                EditObjekt = sls.EditValue
            End If
        End If

        Dim GridFormType As Type = Nothing
        ' The class is resolved through the session dictionary, and GridForm is read as a shared
        ' field holding a form type. If the field is missing, the generic window is used.
        Dim EditObjTypeFI As Reflection.FieldInfo = ses.Dictionary.GetClassInfo(EditObjectType).ClassType.GetField("GridForm")
        If Not EditObjTypeFI Is Nothing Then GridFormType = CType(EditObjTypeFI.GetValue(Nothing), Type)

        Dim dlgResult As DialogResult

        If Not (GridFormType Is Nothing) Then

            Dim FormParametre() As Object = Nothing
            Dim GfromParam As New GridFormParametre
            ' The window opens in selection mode with the current object's Oid. A read-only editor
            ' forces view-only mode.
            GfromParam.RezimFormu = eFormRezim.Vyber
            If CriteriaIgnorovat = False Then GfromParam.Criteria = Criteria
            If Not EditObjekt Is Nothing Then
                If TypeOf EditObjekt Is XPObjectBase Then
                    GfromParam.OidEditObjectu = EditObjekt.Oid
                End If
            End If
            GfromParam.VolajuciPrvok = Me
            GfromParam.ParametrePreVyber = Ceny
            GfromParam.ParentObject = MyParentObject

            GfromParam.DajLenPrezeranie = DajLenPrezeranie

            If Me.Properties.ReadOnly Then
                GfromParam.DajLenPrezeranie = True
            End If


            ' The grid form type must have a constructor taking the application window and these
            ' parameters.
            FormParametre = {EditAplikaciaWin, GfromParam}

            If OknoZVonka Then
                DajOknoZVonka(LinkForm, GridFormType, FormParametre)
            Else
                LinkForm = CType(Activator.CreateInstance(GridFormType, FormParametre), bXtraForm)
            End If

        Else
            ' Fallback window built from the object type, the new session and the filter; its
            ' parameters are set afterwards through GridFormParam.
            LinkForm = New frmVyberZGridu(EditObjectType, ses, EditAplikaciaWin, Criteria, EditPomocnyObject, 0D)

            Dim GfromParamDef As New GridFormParametre
            GfromParamDef.RezimFormu = eFormRezim.Vyber
            GfromParamDef.DajLenPrezeranie = DajLenPrezeranie
            If Me.Properties.ReadOnly Then
                GfromParamDef.DajLenPrezeranie = True
            End If
            If CriteriaIgnorovat = False Then GfromParamDef.Criteria = Criteria
            If Not EditObjekt Is Nothing Then
                If TypeOf EditObjekt Is XPObjectBase Then
                    GfromParamDef.OidEditObjectu = EditObjekt.Oid
                End If
            End If
            GfromParamDef.VolajuciPrvok = Me
            LinkForm.GridFormParam = GfromParamDef


        End If
        ' Blocks until the window closes; its panel mode and chosen object are read afterwards.
        dlgResult = LinkForm.ShowDialogSun(Me)

        Select Case LinkForm.GridPanel.Rezim
            Case ePanelRezim.Vyber
                ' The choice is applied only in selection mode, when an object was chosen, and
                ' when the editor is neither read-only nor in view-only mode.
                If LinkForm.GridPanel.VybranyObject Is Nothing Or Me.Properties.ReadOnly Then Exit Select
                If Not LinkForm Is Nothing AndAlso Not LinkForm.GridFormParam Is Nothing AndAlso LinkForm.GridFormParam.DajLenPrezeranie Then Exit Select
                ' This subclass hook runs before the edit value is written.
                UrobPoVybereZOkna(LinkForm.GridPanel.VybranyObject)
                ' For Linq instant-feedback sources the edit value is the Oid. An empty value
                ' counts as Guid.Empty, so any chosen object is treated as a change: Nothing
                ' versus a real Oid sets the value and raises True.
                If TypeOf Source Is DevExpress.Data.Linq.LinqInstantFeedbackSource Then
                    Dim oid As System.Guid
                    Dim oo As Object = sls.EditValue
                    If oo Is Nothing Then
                        oid = New System.Guid
                    Else
                        oid = oo
                    End If
                    If oid <> LinkForm.GridPanel.VybranyObject.Oid Then
                        sls.EditValue = LinkForm.GridPanel.VybranyObject.Oid
                        RaiseEvent EditValueChangedVyberZGridu(sender, True)
                    Else
                        RaiseEvent EditValueChangedVyberZGridu(sender, False)
                    End If
                Else
                    ' Other sources fetch the chosen object by key in their own session and reload
                    ' it. A change is detected by comparing the text of the edit value with the
                    ' text of the object. An empty editor is filled first, so the following
                    ' comparison may then find them equal and report False.
                    ObjekStary = Source.Session.GetObjectByKey(EditObjectType, LinkForm.GridPanel.VybranyObject.Oid)
                    ObjekStary.Reload()
                    If Not ObjekStary Is Nothing Then
                        If sls.EditValue Is Nothing Then
                            sls.EditValue = DajVyber(ObjekStary)
                        End If
                        If sls.EditValue IsNot Nothing AndAlso sls.EditValue.ToString <> ObjekStary.ToString Then
                            sls.EditValue = DajVyber(ObjekStary)
                            RaiseEvent EditValueChangedVyberZGridu(sender, True)
                        Else
                            RaiseEvent EditValueChangedVyberZGridu(sender, False)
                        End If
                    End If
                End If
            Case Else
        End Select
        ' Raised after every dialog, whether or not a selection was applied.
        RaiseEvent MenilNaVyberovomGride()
        ' Clearing the choice keeps a reused external window from carrying it into the next call.
        LinkForm.GridPanel.VybranyObject = Nothing
        If OknoZVonka Then
            LinkForm = Nothing
        Else
            LinkForm.Dispose()
        End If
        ' Non-Linq sources are reloaded through late binding so that changes made in the window
        ' become visible.
        If Not (TypeOf Source Is DevExpress.Data.Linq.LinqInstantFeedbackSource) Then
            Source.Reload()
        End If
    End Sub

    Friend Event MenilNaVyberovomGride()

    ''' <summary>
    ''' Empty hook that receives the chosen object before it is written to the edit value.
    ''' </summary>
    Protected Overridable Sub UrobPoVybereZOkna(ObjectObneDor As XPObjectObneDor)
    End Sub

    ''' <summary>
    ''' Returns the value in the form the editor expects. With ValueMember "Oid" it returns the
    ''' object's Oid; with no ValueMember it returns the object itself.
    ''' </summary>
    Private Function DajVyber(vyber As XPObjectBase) As Object
        If String.IsNullOrEmpty(Properties.ValueMember) Then
            Return vyber
        Else
            Return vyber.GetMemberValue(Properties.ValueMember)
        End If
    End Function


    ''' <summary>
    ''' Attached to the shared controller, and e is not inspected, so this runs for every
    ''' active-object request on that controller.
    ''' </summary>
    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    ''' <summary>
    ''' Detaches everything New attached; the shared controller handler matters most because that
    ''' controller outlives this control.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(Properties) Then
            RemoveHandler Properties.ButtonClick, AddressOf BLookUp_Vyber_Click
        End If
        RemoveHandler KeyUp, AddressOf BLookUp_KeyUp
        RemoveHandler KeyDown, AddressOf BLookUp_KeyDown
        RemoveHandler MyBase.ButtonClick, AddressOf BLookUp_ButtonClick

        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If

    End Sub
    Private Sub bGridLookUpEdit_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles MyBase.CloseUp

        ' Cancelling the popup accepts the current EditValue as the result, so Escape leaves the
        ' value unchanged.
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = True
            e.Value = sender.editvalue

        End If

    End Sub

    Private _hodnotaAutomatickyPamatat As Boolean = False

    ''' <summary>
    ''' When True, the find box's Enter handling is neither attached nor detached. Keep it unchanged
    ''' while the popup is open so that attaching and detaching stay paired.
    ''' </summary>
    Public noPopupShown As Boolean = False
    ''' <summary>
    ''' These two fields are set by textEdit_KeyDown and used once by OnPopupClosing.
    ''' </summary>
    Private shouldAcceptValue As Boolean = False
    Private value As Object = Nothing
    Public FindEdit As DevExpress.XtraEditors.TextEdit

    Protected Overrides Sub OnPopupShown()
        MyBase.OnPopupShown()
        If noPopupShown = False Then
            Dim popupForm As PopupSearchLookUpEditForm = Me.PopupForm
            ' The popup's find box is non-public, so it is read through reflection on every show
            ' and close.
            Dim property_findEdit As Reflection.PropertyInfo = GetType(PopupSearchLookUpEditForm).GetProperty("FindEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim hladajEdit As TextEdit = CType(property_findEdit.GetValue(popupForm, Nothing), TextEdit)

            ' Attached on every show and removed on every close, so at most one handler is active
            ' at a time.
            AddHandler hladajEdit.KeyDown, AddressOf textEdit_KeyDown

            FindEdit = hladajEdit
        End If

    End Sub

    Protected Overrides Sub OnPopupClosed(closeMode As PopupCloseMode)
        If noPopupShown = False Then
            Dim popupForm As PopupSearchLookUpEditForm = Me.PopupForm
            Dim property_findEdit As Reflection.PropertyInfo = GetType(PopupSearchLookUpEditForm).GetProperty("FindEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim hladajEdit As TextEdit = CType(property_findEdit.GetValue(popupForm, Nothing), TextEdit)

            ' The handler is removed before base processing, which mirrors its attachment after
            ' base processing in OnPopupShown.
            RemoveHandler hladajEdit.KeyDown, AddressOf textEdit_KeyDown
        End If
        MyBase.OnPopupClosed(closeMode)
    End Sub

    Protected Overrides Sub OnPopupClosing(e As CloseUpEventArgs)
        MyBase.OnPopupClosing(e)
        ' After base processing, the value captured on Enter replaces the result. The flag is then
        ' reset so that only this one close is affected.
        If shouldAcceptValue Then
            e.Value = value
            shouldAcceptValue = False
        End If
    End Sub

    Private Sub textEdit_KeyDown(sender As Object, e As KeyEventArgs)
        ' With no rows, Enter just closes the popup without accepting a value. With rows but
        ' PamEnter True, the method returns early and the popup stays open. Otherwise row 0 is
        ' focused, its Oid is captured for Linq sources, and the close is marked to accept the
        ' value.
        If e.KeyCode = Keys.Enter Then
            Dim view As GridView = Me.Properties.View
            value = Nothing
            If view.RowCount > 0 Then
                If (PamEnter = True) Then Exit Sub
                If TypeOf (Properties.DataSource) Is DevExpress.Data.Linq.LinqInstantFeedbackSource Then
                    value = view.GetRowCellValue(0, "Oid")
                End If
                view.FocusedRowHandle = 0
                e.Handled = True
                shouldAcceptValue = True
            End If
            Me.ClosePopup(PopupCloseMode.Normal)
        End If
    End Sub



    ''' <summary>
    ''' Empty here; EditForm is passed ByRef so that an override can replace the form type.
    ''' </summary>
    Public Overridable Sub SetEditForm(ByRef EditForm As System.Type, ByVal EDP As EditDetailParametre)

    End Sub


End Class
