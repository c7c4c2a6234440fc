Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

Public Class bTimeSpanEditN : Inherits TimeSpanEdit : Implements IHodnotaPamatat, IEnterKlaves

	Private defController As ToolTipController
	Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty

	''' <summary>
	''' ak je true tak ReadOnly je zobrazovany bez preskivania a ostane vzor taki aky je, ak je false tak je zobrazeny biely s ciernym textom, teda normalny s ciernymi hornymi ciarami. default je true (prepisane v konstruktore z false)
	''' </summary>
	Public Property ReadOnlyKeepNormalColors As Boolean = True
	Private _hodnotaAutomatickyPamatat As Boolean = False
	Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
		Get
			Return _hodnotaAutomatickyPamatat
		End Get
		Set(value As Boolean)
			_hodnotaAutomatickyPamatat = value
		End Set
	End Property
	''' <summary>
	''' ak je true tak nasetuje SpolFun.ModifyUpDown pri vytvoreni kontrolu a zabani sipkami hore dole v kontrole zvysovat alebo znizovat hodnotu ale zachova to cim sa v textboxe pohybovat. poznam teraz lepsie, ak je attribut false tak aj tak nic nerobi.
	''' </summary>
	Public Property NoUpAndDown As Boolean = False
	Dim NacitanaHodnota As String

	''' <summary>
	''' ak bude true tak nesmie existovat attribut EnterMoveNextControl = true, pozri vysvetlenie v rovnomennom attribute.
	''' </summary>
	''' <returns></returns>
	Public Property EnterStop As Boolean Implements IEnterKlaves.EnterStop

	''' <summary>
	''' Pomocna property, kde je mozne nechat si ulozene index na ktorom prvku sa nachadza. Mozno tym urcit poradie #, mozno si do toho nahravat hodnoty kedykolvek v inom momente. Default je 0.
	''' </summary>
	''' <returns></returns>
	Public Property EnterIndex As Integer Implements IEnterKlaves.EnterIndex
	Protected Overrides Sub OnCreateControl()
		MyBase.OnCreateControl()
		' Any value set before the control is created is overwritten here, so key handling always
		' uses True.
		NoUpAndDown = True
		SpolFun.SetReadonlyColors(Me, ReadOnlyKeepNormalColors)
	End Sub

	Public Sub New()
		' The value storage, tooltip and focus colour are set up only at run time. In the
		' designer, Hodnoty and defController stay Nothing.
		If Not Systemove.IsDesignMode Then
			EnterMoveNextControl = True
			Me.Hodnoty = New ControlsHodnoty(Me)
			defController = DevExpress.Utils.ToolTipController.DefaultController
			Dim superTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
			MyBase.ToolTipController = defController
			Me.SuperTip = superTip1
			' The shared default controller outlives this editor, so the handler is removed again
			' in Page_Disposed.
			AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
			Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
			Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok


		End If
	End Sub

	Dim _EditValueHours As Double
	Public Property EditValueHours() As Double
		Get
			' A null or non-TimeSpan EditValue lands in the catch and yields 0. For example,
			' 1:30:00 gives 1.5.
			Try : _EditValueHours = DirectCast(Me.EditValue, TimeSpan).TotalHours
			Catch ex As Exception : _EditValueHours = Nothing
			End Try
			Return _EditValueHours
		End Get
		Set(ByVal value As Double)
			_EditValueHours = value
			' For example, 2.25 becomes 2:15:00.
			Me.EditValue = TimeSpan.FromHours(value)
		End Set
	End Property

	Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
		Hodnoty.HodnotaUloz(Me.EditValue)
	End Sub

	''' <summary>
	''' Dava odlozenu hodnotu, ale neaplikuje ju na editor.
	''' </summary>
	''' <returns></returns>
	Public Function DajOdlozenuHodnotu() As String
		Return Hodnoty.HodnotaNacitaj(Me.EditValue)
	End Function
	Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
		Me.EditValue = Hodnoty.HodnotaNacitaj(Me.EditValue)
	End Sub

	Private Sub lToolTipController_BeforeShow(sender As Object, e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
		' This skips the field-name tooltip once this editor's tooltip controller has been
		' cleared.
		If IsNothing(MyBase.ToolTipController) Then Exit Sub
		ToolTipHelper.ZobrazNazovPola(Me)
	End Sub

	Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
		If Not IsNothing(defController) Then
			RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
		End If
	End Sub

	Private Sub bTextEdit_Keydown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		' Every key press passes through ModifyUpDown together with the current NoUpAndDown flag.
		SpolFun.ModifyUpDown(e, Me.NoUpAndDown)
	End Sub

End Class
