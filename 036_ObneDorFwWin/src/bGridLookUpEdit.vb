' A grid lookup editor that adds an ellipsis button, which opens a separate selection form. In
' LINQ mode it also keeps a persistent-object property in step with a Guid key held in EditValue.
' The constructor sets the appearance and wires the key, button and tooltip handlers.
' OnCreateControl then appends the ellipsis button, so button index 1 exists only after the
' control is created. Clicking that button runs OtvorVyber, which reads criteria and object type
' from whatever data source is bound, shows the type's own grid form or a generic one, writes the
' chosen object back and refreshes the source.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo.DB
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Designer
Imports ObneDor.Fw.Data
Imports System.Linq

<ToolboxBitmap(GetType(GridLookUpEdit)), ToolboxItem(True)>
Public Class bGridLookUpEdit
	Inherits DevExpress.XtraEditors.GridLookUpEdit
	Implements IEnterKlaves, IHodnotaPamatat

	Public Event EditValueObjectChanged(ByVal sender As bGridLookUpEdit, ByVal value As XPObjectObneDor)
	''' <summary>
	''' Raised after the selection form closes with OK and an object was chosen. The Boolean is True
	''' when the control's value was replaced, and False when the current value's text already
	''' matched the chosen object.
	''' </summary>
	Public Event EditValueChangedVyberZGridu(ByVal sender As Object, ByVal Vynulovat As Boolean, ByVal VybranyXPObject As XPObjectObneDor)
	Public jeViditelny As Boolean = True
	''' <summary>
	''' When True, EditValue holds a Guid Oid and EditValueObject holds the loaded object. The
	''' EditValueChanged handler and the EditValueObject setter synchronise the two only in this
	''' mode.
	''' </summary>
	Public jeLinq As Boolean = False

	Private defController As DevExpress.Utils.ToolTipController
	Private LinkForm As bXtraForm
	''' <summary>
	''' True while the popup is open, so bTextEdit_Keydown skips the up/down remapping and arrow
	''' keys stay inside the popup grid.
	''' </summary>
	Private KeysNormal As Boolean = False

	Public Property NoCriteriaAutoHodnota As Boolean

	''' <summary>
	''' Filter copied from the bound data source in OtvorVyber and handed to the selection form, so
	''' it offers the same subset as the dropdown.
	''' </summary>
	Private Criteria As CriteriaOperator
	''' <summary>
	''' Appended in AddButtons after the base dropdown button at index 0, so it ends up at index 1,
	''' the index that VypniTriBodkyTlacitka hides.
	''' </summary>
	Public NewButton As EditorButton = New EditorButton
	''' <summary>
	''' Used to load the object by key in LINQ mode, and as the selection type when the data source
	''' is an XPQueryBase.
	''' </summary>
	Public EditValueObjectType As Type
	Private FocusedRow As Object

	Public Property VypniTriBodkyTlacitka As Boolean = False

	Public Event CreateLinkForm(ByVal Forma As bXtraForm)

	Public DefaultButton As EditorButton = New EditorButton

	''' <summary>
	''' When True, releasing Delete clears EditValue.
	''' </summary>
	Public OnDelSetNothing As Boolean = True

	''' <summary>
	''' Copied into the selection form's parameters. The form is also made browse-only when the
	''' editor is read-only, and then an OK result leaves the value unchanged.
	''' </summary>
	Public DajLenPrezeranie As Boolean

	<Bindable(True)>
	Public Property EditValueObject As XPObjectObneDor
		Get
			Return _editValueObject
		End Get

		Set(value As XPObjectObneDor)
			' In the designer nothing is stored. Outside LINQ mode only the field is set:
			' EditValue is untouched and no event is raised.
			If Systemove.IsDesignMode Then Exit Property
			_editValueObject = value
			If jeLinq Then
				' Writes the first binding's current control value back to its data source before
				' EditValue is replaced below.
				If DataBindings.Count > 0 Then DataBindings(0).WriteValue()

				If value Is Nothing Then
					EditValue = Nothing
				Else
					' Setting EditValue fires EditValueChanged. Example: a value with Oid G sets
					' EditValue to G, the handler finds EditValueObject.Oid equal to G, and no
					' second load happens.
					EditValue = value.Oid
				End If
				RaiseEvent EditValueObjectChanged(Me, value)
			End If
		End Set
	End Property

	Public ReadOnly Property EditAplikaciaWin As AplikaciaWin
		Get
			' Assumes the hosting form is a bXtraForm; the two properties below rely on the same
			' cast.
			Return CType(FindForm(), bXtraForm).AplikaciaWin
		End Get
	End Property

	Public ReadOnly Property EditAplikaciaData As AplikaciaData
		Get
			Return CType(FindForm(), bXtraForm).AplikaciaData
		End Get
	End Property

	Private _editValueObject As XPObjectObneDor

	Public ReadOnly Property EditPomocnyObject As Object
		Get
			Return CType(FindForm(), bXtraForm).oPomocnyObjekt
		End Get
	End Property

	Private _enterStop As Boolean
	Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop
		Get
			Return _enterStop
		End Get
		Set(value As Boolean)
			_enterStop = value
		End Set
	End Property

	Private _enterIndex As Integer
	Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
		Get
			Return _enterIndex
		End Get
		Set(value As Integer)
			_enterIndex = value
		End Set
	End Property


	Public Sub New()
		MyBase.New()
		' Design-time instances skip all setup, so the designer works with the plain base control.
		If Systemove.IsDesignMode Then Exit Sub

		Properties.BestFitMode = BestFitMode.BestFitResizePopup
		Properties.NullText = "-"
		EnterMoveNextControl = True
		CType(Properties, RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.True
		Properties.AppearanceDisabled.ForeColor = Color.Black
		' The text box is hidden, so a value can only come from the popup, the selection form or
		' code.
		Properties.TextEditStyle = TextEditStyles.HideTextEditor
		Properties.ImmediatePopup = True
		' The mouse wheel stays off until the user clicks the editor; see the MouseDown and Closed
		' handlers.
		CType(Properties, RepositoryItemTextEdit).AllowMouseWheel = False

		Hodnoty = New ControlsHodnoty(Me)

		ToolTip = My.Resources.Číselník_F30
		AddHandler CType(Properties, RepositoryItemButtonEdit).ButtonClick, AddressOf BLookUp_Vyber_Click
		AddHandler KeyUp, AddressOf BLookUp_KeyUp
		AddHandler KeyDown, AddressOf BLookUp_KeyDown
		AddHandler ButtonClick, AddressOf BLookUp_ButtonClick

		' This is the shared default controller, which is why the GetActiveObjectInfo handler is
		' removed again on dispose.
		defController = DevExpress.Utils.ToolTipController.DefaultController
		Dim Tip As New DevExpress.Utils.SuperToolTip
		ToolTipController = defController
		SuperTip = Tip
		AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow

		Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
		Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
	End Sub

	Protected Overrides Sub OnCreateControl()
		MyBase.OnCreateControl()

		If Systemove.IsDesignMode Then Exit Sub
		AddButtons()

		If VypniTriBodkyTlacitka Then
			' Buttons(1) is the ellipsis button added just above.
			CType(Properties, RepositoryItemButtonEdit).Buttons(1).Visible = False
		End If

		' Overwrites any earlier NoUpAndDown setting with True each time the control is created.
		_NoUpAndDown = True
	End Sub

	Private _NoUpAndDown As Boolean = False
	Public Property NoUpAndDown As Boolean
		Get
			Return _NoUpAndDown
		End Get
		Set(value As Boolean)
			_NoUpAndDown = value
		End Set
	End Property

	Public NoQuery As Boolean = False
	''' <summary>
	''' In LINQ mode, turns the Guid in EditValue into the matching object. An empty value clears
	''' EditValueObject. A Guid that differs from the stored object's Oid is loaded from the session
	''' of the edited object on the parent's parentform. Setting NoQuery suppresses all of this.
	''' </summary>
	Private Sub bGridLookUpEdit_EditValueChanged(sender As Object, e As System.EventArgs) Handles Me.EditValueChanged
		If Systemove.IsDesignMode Then Exit Sub
		If Not jeLinq Then  Exit Sub
		If NoQuery Then Exit Sub

		If Not DataSpolFun.MaHodnotu(Me.EditValue) Then
			If Not EditValueObject Is Nothing Then EditValueObject = Nothing
		Else
			Dim zmena As Boolean
			If Not EditValueObject Is Nothing Then
				zmena = EditValueObject.Oid <> CType(EditValue, Guid)
			Else
				zmena = True
			End If
			If zmena Then
				' These members are late-bound. Without a parentform the old object is kept even
				' though the key changed.
				If Not sender.parent Is Nothing AndAlso Not sender.parent.parentform Is Nothing Then
					EditValueObject = CType(CType(sender.parent.parentform.editobject.session, UnitOfWorkSun).GetObjectByKey(EditValueObjectType, EditValue), XPObjectObneDor)
				End If
			End If
		End If

	End Sub

	Private Sub bTextEdit_Keydown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		If KeysNormal Then Exit Sub
		' Up/down keys are remapped by SpolFun.ModifyUpDown according to NoUpAndDown, unless the
		' popup is open.
		SpolFun.ModifyUpDown(e, NoUpAndDown)
	End Sub

	Protected Overrides Sub OnPopupShown()
		KeysNormal=True
	End Sub

	Protected Overrides Sub OnPopupClosed(ByVal closeMode As DevExpress.XtraEditors.PopupCloseMode)
		' Resets the flag so the up/down remapping applies again.
		KeysNormal = False
		MyBase.OnPopupClosed(closeMode)
	End Sub


	Private Sub AddButtons()
		NewButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
		NewButton.Visible = True
		NewButton.Enabled = True
		CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(NewButton)

	End Sub

	''' <summary>
	''' Applies only to a bGridLookUpEditXno sender whose application data has Pravnik or Bukna set,
	''' when button 0 is pressed. It hides popup grid columns whose caption contains "id " in any
	''' letter case, which assumes the popup's active control is a GridControl.
	''' </summary>
	Public Sub BLookUp_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		If TypeOf sender Is bGridLookUpEditXno Then
			If (CType(sender, bGridLookUpEditXno).IAplikaciaWin.AplikaciaData.SpolocneAppData.Pravnik Or CType(sender, bGridLookUpEditXno).IAplikaciaWin.AplikaciaData.SpolocneAppData.Bukna) And e.Button.Index = 0 Then
				For Each lCol As DevExpress.XtraGrid.Columns.GridColumn In CType(CType(CType(Me.PopupForm, ContainerControl).ActiveControl, DevExpress.XtraGrid.GridControl).Views(0), DevExpress.XtraGrid.Views.Grid.GridView).Columns
					If lCol.Caption.ToLower.Contains("id ") Then lCol.Visible = False
				Next
			End If
		End If
		' The handler detaches itself, so this runs on the first button click only.
		RemoveHandler ButtonClick, AddressOf BLookUp_ButtonClick
	End Sub

	Public Sub BLookUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

		' F3 is consumed while the ellipsis button is hidden.
		If VypniTriBodkyTlacitka AndAlso e.KeyCode = System.Windows.Forms.Keys.F3 Then
			e.Handled = True
		Else

		End If

	End Sub

	Public Sub BLookUp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

		If VypniTriBodkyTlacitka AndAlso e.KeyCode = System.Windows.Forms.Keys.F3 Then
			e.Handled = True
		Else

		End If

	End Sub

	Public Sub BLookUp_Vyber_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
		' Only the ellipsis button opens the selection form, and only when the editor is not
		' read-only.
		If e.Button.Kind = ButtonPredefines.Ellipsis And Not CType(Me.Properties, RepositoryItem).ReadOnly Then
			OtvorVyber(sender)
		End If
	End Sub

	Private Sub bLookUpEditBase_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
		' Runs alongside BLookUp_KeyUp, which is attached separately in the constructor.
		If e.KeyCode = Keys.Delete Then
			If OnDelSetNothing Then EditValue = Nothing
		End If
	End Sub

	Private Sub OtvorVyber(ByVal sender As Object)
		Dim ZvolenyObjekt As XPObjectObneDor = Nothing
		Dim Control As DevExpress.XtraEditors.GridLookUpEdit = CType(sender, DevExpress.XtraEditors.GridLookUpEdit)
		Dim EditObjekt As XPObjectBase
		Dim TypEditObjektu As System.Type
		Dim SekundarnaUow As UnitOfWorkSun


		' Each supported source type keeps its filter in a different member. Unknown sources give
		' no criteria, and a missing source means no form is opened.
		Dim Ds As Object = CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource
		If Ds Is Nothing Then Exit Sub
		If TypeOf Ds Is XPServerCollectionSource Then
			Criteria = CType(Ds, XPServerCollectionSource).FixedFilterCriteria
		ElseIf TypeOf Ds Is XPCollection Then
			Criteria = CType(Ds, XPCollection).Criteria
		ElseIf TypeOf Ds Is LinqServerModeSourceSun Then
			Criteria = CType(Ds, LinqServerModeSourceSun).QueryHelper.WhereCriteria
		ElseIf Ds.GetType.IsGenericType AndAlso TypeOf Ds Is XPBaseCollection Then
			Criteria = CType(Ds, XPBaseCollection).Criteria
		Else
			Criteria = Nothing
		End If

		' Resolves the selectable class. XPQueryBase uses EditValueObjectType, the LINQ source
		' uses its QueryHelper type, a generic XPBaseCollection uses its class info, and anything
		' else falls back to a late-bound ObjectType.
		If TypeOf CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource Is XPQueryBase Then
			TypEditObjektu = EditValueObjectType
		ElseIf TypeOf CType(Control.Properties, RepositoryItemLookUpEditBase).DataSource Is LinqServerModeSourceSun Then
			TypEditObjektu = CType(CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, LinqServerModeSourceSun).QueryHelper.Typ
		ElseIf Ds.GetType.IsGenericType AndAlso TypeOf Ds Is XPBaseCollection Then
			TypEditObjektu = CType(Ds, XPBaseCollection).GetObjectClassInfo.ClassType
		Else
			TypEditObjektu = CType(Ds, Object).ObjectType
		End If

		Try
			' Creates a new unit of work of the same type as the parent form's edit-object
			' session. If that late-bound path throws, the data source's Session type is used
			' instead.
			SekundarnaUow = CType(Activator.CreateInstance(CType(CType(CType(sender, Object).parent, Object).parentform, Object).editobject.session.GetType, EditAplikaciaData), UnitOfWorkSun)
		Catch ex As Exception
			SekundarnaUow = CType(Activator.CreateInstance(CType(Ds, Object).Session.GetType, EditAplikaciaData), UnitOfWorkSun)
		End Try

		' Nothing, DBNull and the "-" null text all count as having no current object.
		If Control.EditValue Is Nothing Then
			EditObjekt = Nothing
		Else
			If Control.EditValue.GetType Is Type.GetType("System.DBNull") Then
				EditObjekt = Nothing
			ElseIf Control.EditValue.GetType Is GetType(String) AndAlso Control.EditValue = "-" Then
				EditObjekt = Nothing
			Else
				If TypeOf CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource Is XPQueryBase Then
					EditObjekt = CType(Control.EditValue, XPObjectBase)
				ElseIf TypeOf CType(Control.Properties, RepositoryItemLookUpEditBase).DataSource Is LinqServerModeSourceSun Then
					EditObjekt = CType(CType(Control, Object), bGridLookUpEditXno).EditValueObject
				Else
					EditObjekt = TryCast(Control.EditValue, XPObjectBase)
				End If
			End If
		End If

		Dim GridFormType As System.Type = CType(Nothing, System.Type)

		' A persistent class can name its own selection form through a public shared field
		' GridForm holding a form type. GetValue(Nothing) reads that field as a static.
		Dim Field = SekundarnaUow.Dictionary.GetClassInfo(TypEditObjektu).ClassType.GetField("GridForm")
		If Not Field Is Nothing Then
			GridFormType = CType(Field.GetValue(Nothing), System.Type)
		End If

		If Not GridFormType Is Nothing Then
			Dim Args As Object() = Nothing

			Dim GridFormParametre = New GridFormParametre With {.RezimFormu = eFormRezim.Vyber, .Criteria = Criteria, .VolajuciPrvok = Me, .DajLenPrezeranie = DajLenPrezeranie}
			If Me.Properties.ReadOnly Then GridFormParametre.DajLenPrezeranie = True

			If Not EditObjekt Is Nothing AndAlso TypeOf EditObjekt Is XPObjectBase Then
				GridFormParametre.OidEditObjectu = CType(EditObjekt, XPObjectBase).Oid
			End If

			Args = New Object() {EditAplikaciaWin, GridFormParametre}
			' The named form type must have a constructor taking an AplikaciaWin and a
			' GridFormParametre.
			LinkForm = CType(Activator.CreateInstance(GridFormType, Args), bXtraForm)
			AddHandler LinkForm.Load, AddressOf LinkFormLoad
		Else
			' Without GridForm, the generic frmVyberZGridu is built on the secondary unit of work
			' with the same criteria.
			LinkForm = New frmVyberZGridu(TypEditObjektu, SekundarnaUow, EditAplikaciaWin, Criteria, EditPomocnyObject, 0D)
			Dim GridFormParam = New GridFormParametre With {.RezimFormu = eFormRezim.Vyber, .Criteria = Criteria, .DajLenPrezeranie = DajLenPrezeranie}
			If Me.Properties.ReadOnly Then GridFormParam.DajLenPrezeranie = True
			If Not EditObjekt Is Nothing AndAlso TypeOf EditObjekt Is XPObjectBase Then
				GridFormParam.OidEditObjectu = CType(EditObjekt, XPObjectBase).Oid
			End If
			GridFormParam.VolajuciPrvok = Me
			LinkForm.GridFormParam = GridFormParam
		End If
		' Subscribers can adjust the form before it is shown modally.
		RaiseEvent CreateLinkForm(LinkForm)
		Select Case LinkForm.ShowDialogSun(Me)


			Case Windows.Forms.DialogResult.OK
				' Nothing changes when no object was chosen, the editor is read-only, or the form
				' was browse-only.
				If LinkForm.GridPanel.VybranyObject Is Nothing Or Me.Properties.ReadOnly Then Exit Select
				If Not LinkForm Is Nothing AndAlso Not LinkForm.GridFormParam Is Nothing AndAlso LinkForm.GridFormParam.DajLenPrezeranie Then Exit Select


				' The chosen Oid is looked up again in the session the dropdown uses, so the value
				' assigned belongs to that session rather than to the selection form's unit of
				' work.
				If TypeOf Ds Is LinqServerModeSourceSun Then ZvolenyObjekt = CType(CType(Ds, LinqServerModeSourceSun).QueryHelper.Uow.GetObjectByKey(TypEditObjektu, LinkForm.GridPanel.VybranyObject.Oid), XPObjectObneDor)
				If TypeOf Ds Is LinqServerModeSourceSun Then
				Else
					ZvolenyObjekt = CType(Ds.Session.GetObjectByKey(TypEditObjektu, LinkForm.GridPanel.VybranyObject.Oid), XPObjectObneDor)
				End If

				ZvolenyObjekt.Reload()
				If Not ZvolenyObjekt Is Nothing Then


					If Control.EditValue Is Nothing Then
						If TypeOf Ds Is LinqServerModeSourceSun Then
							Dim Lookup As bGridLookUpEditXno = CType(Control, bGridLookUpEditXno)

							Lookup.EditValueObject = ZvolenyObjekt
						Else
							Control.EditValue = ZvolenyObjekt
						End If
					End If


					' Example: with an empty non-LINQ value, the object was just assigned above.
					' Both texts then match, so the event reports False.
					If Not Control.EditValue Is Nothing AndAlso Control.EditValue.ToString <> ZvolenyObjekt.ToString Then
						If TypeOf Ds Is LinqServerModeSourceSun Then
							CType(Control, bGridLookUpEditXno).EditValueObject = ZvolenyObjekt
						Else

							Control.EditValue = ZvolenyObjekt
						End If
						RaiseEvent EditValueChangedVyberZGridu(sender, True, ZvolenyObjekt)
					Else
						RaiseEvent EditValueChangedVyberZGridu(sender, False, ZvolenyObjekt)
					End If
				End If
			Case Windows.Forms.DialogResult.Cancel
		End Select
		' On every result the selection is cleared and the form disposed.
		LinkForm.GridPanel.VybranyObject = Nothing
		LinkForm.Dispose()

		' An XPQueryBase source is set to Nothing and back to force the dropdown to rebind. Other
		' sources are reloaded through a late-bound Reload.
		If TypeOf CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource Is XPQueryBase Then
			Dim ds2 = CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource

			CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = Nothing
			CType(Control.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = ds2

		Else
			CType(Ds, Object).Reload()
		End If
	End Sub

	Private Sub LinkFormLoad(ByVal sender As Object, ByVal e As EventArgs)

	End Sub

	Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
		If IsNothing(Me.ToolTipController) Then Exit Sub
		' Fills the tooltip with the field name via ToolTipHelper.
		ToolTipHelper.ZobrazNazovPola(Me)
	End Sub

	Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
		If Me.IsDisposed Then Exit Sub
		If Not IsNothing(Properties) Then
			RemoveHandler CType(Properties, RepositoryItemButtonEdit).ButtonClick, AddressOf BLookUp_Vyber_Click
		End If
		RemoveHandler Me.KeyUp, AddressOf BLookUp_KeyUp
		RemoveHandler Me.KeyDown, AddressOf BLookUp_KeyDown
		RemoveHandler ButtonClick, AddressOf BLookUp_ButtonClick
		If Not IsNothing(LinkForm) Then
			RemoveHandler LinkForm.Load, AddressOf LinkFormLoad
		End If

		If Not IsNothing(defController) Then RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
	End Sub

	Private Sub bGridLookUpEdit_CloseUp(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles Me.CloseUp
		' Closing the popup with Cancel still accepts the current value. It also sets NoEscape on
		' a hosting _frmEditDetail, which LostFocus resets to False.
		If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Cancel Then
			e.AcceptValue = True
			e.Value = sender.editvalue
			Dim frm As Form = Me.FindForm
			If Not IsNothing(frm) AndAlso TypeOf frm Is _frmEditDetail Then
				CType(frm, Win._frmEditDetail).NoEscape = True
			End If
		End If
	End Sub

	Private Sub GridLookUpEdit_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
		Dim frm As Form = Me.FindForm
		If Not IsNothing(frm) AndAlso TypeOf frm Is _frmEditDetail Then
			CType(frm, Win._frmEditDetail).NoEscape = False
		End If
	End Sub

	''' <summary>
	''' Created in the constructor with this control as owner.
	''' </summary>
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
		' NoCriteriaAutoHodnota is passed along when a remembered value is loaded.
		bLookUpHodnotaPamatat.HodnotaNacitaj(Me, NoCriteriaAutoHodnota)
	End Sub

	Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
		bLookUpHodnotaPamatat.HodnotaUloz(Me)
	End Sub

	Private Sub bLookUpEditBase_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
		' Enables the wheel only after a click; closing the popup disables it again.
		CType(Properties, RepositoryItemTextEdit).AllowMouseWheel = True
	End Sub

	Private Sub bLookUpEditBase_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles Me.Closed
		CType(Properties, RepositoryItemTextEdit).AllowMouseWheel = False
	End Sub

End Class
