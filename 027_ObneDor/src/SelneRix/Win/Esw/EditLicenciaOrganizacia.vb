' Edit form for an organization license record: it binds text and check editors to the edited
' object's properties, then sets which buttons are enabled and which layout items are shown. The
' buttons open ParaKeyGen windows to view the current activation, generate a new key, or handle
' the last request. After a dialog closes with OK, the unit of work reloads the object and the
' control states are recomputed.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Esw
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace SelneRix.Win.Esw
Public Class EditLicenciaOrganizacia
	Inherits _frmEditDetail

	Private ReadOnly Property EditObjectLic As tEswOrganizaciaLicencia
		Get
			Return editobject
		End Get
	End Property

	Public Sub New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' The base must be built with the parameters before InitProperties binds editors to the edited
	''' object; the parameterless constructor skips all bindings.
	''' </summary>
	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)
		InitializeComponent()
		InitProperties()
	End Sub

	Private Sub InitProperties()
		bindxpotextedit(BTextEditDatabaza, "Databaza")
		bindxpotextedit(BTextEditServer, "Server")
		' Dotted paths bind to fields of the related organization.
		bindxpotextedit(BTextEditOrgNazov, "Organizacia.Nazov")
		bindxpotextedit(BTextEditIco, "Organizacia.ICO")
		bindxpotextedit(BTextEditPoznamka, "Poznamka")
		bindxpocheckedit(BCheckEditPouzOnlineAktiv, "PouzitaOnlineAktivacia")
		bindxpocheckedit(BCheckEditNovaZiadost, "NovaZiadost")

		initpanels()

	End Sub

	Private Sub Obnovprvky()
		' There is no else branch, so a button disabled here is not re-enabled by later refreshes.
		If EditObjectLic.PlatnaAktivacia Is Nothing Then SimpleButtonPlatnaAktivacia.Enabled = False
		' With no last request, items 10 and 11 are hidden and 9 is shown; with one, the button
		' shows its id, new-key generation is disabled, and the visibility flips.
		If EditObjectLic.PoslednaZiadost Is Nothing Then
			SButtonZiadost.Enabled = False
			LayoutControlItem11.ContentVisible = False
			LayoutControlItem10.ContentVisible = False
			LayoutControlItem9.ContentVisible = True
		Else
			SButtonZiadost.Text = "Posledná žiadosť " & EditObjectLic.PoslednaZiadost.IdZiadosti
			LayoutControlItem9.ContentVisible = False
			SButtonNovyKluc.Enabled = False
			LayoutControlItem11.ContentVisible = True
			LayoutControlItem10.ContentVisible = True
		End If
	End Sub

	Private Sub EditZasuvka_Load(sender As Object, e As EventArgs) Handles Me.Load
		If Systemove.IsDesignMode Then Exit Sub
		obnovprvky()
	End Sub

	Private Sub BLookUpDpohz_EditValueChanged(sender As Object, e As EventArgs)
		Exit Sub
	End Sub

	Private Sub SimpleButtonPlatnaAktivacia_Click(sender As Object, e As EventArgs) Handles SimpleButtonPlatnaAktivacia.Click
		If Not EditObjectLic.PlatnaAktivacia Is Nothing Then
			Dim parakey As New ParaKeyGen(aplikaciawin, EditObjectLic.PlatnaAktivacia)
			parakey.Show()
		Else
			info.vystraha("Nenašiel som žiadnu aktuálnu aktiváciu")
		End If
	End Sub

	Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SButtonNovyKluc.Click
		Dim sTextLic As String = ""
		If Not EditObjectLic.PlatnaAktivacia Is Nothing Then
			sTextLic = EditObjectLic.PlatnaAktivacia.TextLic
		End If

		' An empty string is passed when there is no current activation.
		Dim parakey As New ParaKeyGen(sTextLic, aplikaciawin)
		Dim vysl As DialogResult = parakey.ShowDialog
		If vysl = DialogResult.OK Then
			editunitofwork.Reload(EditObjectLic)
			' The state refresh runs before the new activation is assigned by its oid.
			obnovprvky()
			If Not parakey.lNovaAktivaciaLicencie Is Nothing Then
				editobjectlic.PlatnaAktivacia = CType(editunitofwork.GetObjectByOid(parakey.lNovaAktivaciaLicencie), tAktivacia)
			End If

		End If

	End Sub

	Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SButtonZiadost.Click
		If Not EditObjectLic.PoslednaZiadost Is Nothing Then
			' A request that already has an activation key counts as handled.
			If String.IsNullOrEmpty(EditObjectLic.PoslednaZiadost.AktivacnyKluc) Then
				Dim parakey As New ParaKeyGen(aplikaciawin, EditObjectLic.PoslednaZiadost)
				Dim vysl As DialogResult = parakey.ShowDialog
				If vysl = DialogResult.OK Then
					editunitofwork.Reload(EditObjectLic)
					obnovprvky()
				End If
			Else
				info.vystraha("Táto žiadosť je už vybavená.")
			End If
		Else
			info.vystraha("Nenašiel som žiadnu poslednú žiadosť.")
		End If
	End Sub
End Class
End Namespace
