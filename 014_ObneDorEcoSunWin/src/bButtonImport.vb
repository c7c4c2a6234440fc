' Drop-down button that runs one import step through a caller-supplied delegate and shows that
' step's stored status as an icon and tooltip. Init or InitRocna must run first: it stores the
' delegate, its arguments and the unit of work, loads the status record by code and registers the
' button with its host ImportWinVfp form. A click calls Run, which logs the action and calls the
' delegate with the main form's timers suspended. SetStatus writes a result into the record,
' commits it and refreshes the icon. The drop-down menu shows the record's history or its last
' log.
Option Compare Text
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ImportVfp
Imports ObneDor.Fw.Base

Public Class bButtonImport
	Inherits bDropDownButton


	Public WithEvents PopupMenu As ButtonImportPopupMenu

	Public StavImport As iImportVfp
	Public Poradie As Decimal
	Private CoImp As Integer
	Private Hlpr As DbfImportHelper
	Private uow As UnitOfWorkEcoSun
	Private RunImport As DlgRunImport
	Public ZobrazovatHlasky As Boolean = True
	Public Rocna As Boolean = False
	Private Rok As String = ""
	Private _ImportWin As ImportWinVfp
	''' <summary>
	''' Re-evaluated on every access, so it returns Nothing whenever the button is not placed on an
	''' ImportWinVfp form, and every caller checks for that.
	''' </summary>
	Private ReadOnly Property ImportWin As ImportWinVfp
		Get
			Dim f = FindForm()
			If TypeOf f Is ImportWinVfp Then
				_ImportWin = CType(f, ImportWinVfp)
			Else
				_ImportWin = Nothing
			End If
			Return _ImportWin
		End Get
	End Property


	Protected Overrides Sub OnCreateControl()
		MyBase.OnCreateControl()
		' Skipped in the designer so the menu is not built from the application's main form there.
		If Systemove.IsDesignMode Then Exit Sub

		PopupMenu = New ButtonImportPopupMenu(CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).BarManagerMdi, Me)
		DropDownControl = PopupMenu
	End Sub

	Private Sub bButtonImport_Click(sender As Object, e As System.EventArgs) Handles Me.Click
		Run()
	End Sub
	Public Sub Run()
		' Clears the host form's interruption flag before a new run starts.
		If ImportWin IsNot Nothing Then ImportWin.Prerusene = False


		' Uses uow, so Init or InitRocna must have been called before the first click.
		DataSpolFun.ZapisLog(uow.AplikaciaData, "Import VFP", "", Me.Text, "", Nothing)

		AplikaciaWin.MainForm.SuspendTimers()
		RunImport(Me, CoImp, Hlpr)
		AplikaciaWin.MainForm.ResumeTimers()
	End Sub
	Public Delegate Sub DlgRunImport(ByVal btnImport As bButtonImport, ByVal CoImp As Integer, ByVal hlpr As DbfImportHelper)


	Private Sub PopupMenu_ClickMenuButton(button As BarButtonItem) Handles PopupMenu.ClickMenuButton
		Dim typ As String = button.Tag.ToString
		' Option Compare Text makes these tag comparisons case-insensitive.
		If typ = "hist" Then
			Info.ZobrazitText("História importu: " & StavImport.Agenda, StavImport.Historia, True, True)
		ElseIf typ = "log" Then
			Info.ZobrazitText("Posledný importný log: " & StavImport.Agenda, StavImport.ImportLog, True, True)
		End If
	End Sub

	Public Sub Init(ByVal lPoradie As Decimal, ByVal kod As String, ByVal luow As UnitOfWorkEcoSun, funkcia As DlgRunImport, lCoImp As Integer, lHlpr As DbfImportHelper)
		InitBase(lPoradie, kod, luow, funkcia, lCoImp, lHlpr, GetType(tImportVfp))
	End Sub

	Public Sub InitRocna(ByVal lPoradie As Decimal, ByVal kod As String, ByVal luow As UnitOfWorkEcoSun, funkcia As DlgRunImport, lCoImp As Integer, lHlpr As DbfImportHelper)
		Rocna = True
		' The year is captured once, at setup, and is used later to tag this button's history
		' lines.
		Rok = luow.AplikaciaData.Rok
		InitBase(lPoradie, kod, luow, funkcia, lCoImp, lHlpr, GetType(tImportVfpRok))
	End Sub

	Private Sub InitBase(ByVal lPoradie As Decimal, ByVal kod As String, ByVal luow As UnitOfWorkEcoSun, funkcia As DlgRunImport, lCoImp As Integer, lHlpr As DbfImportHelper, typ As Type)
		Poradie = lPoradie
		RunImport = funkcia
		CoImp = lCoImp
		Hlpr = lHlpr
		uow = luow
		' Takes the object of the given type whose Kod equals the code. If none matches,
		' StavImport stays Nothing, SetStatus returns without doing anything, and SetImage assigns
		' no icon.
		StavImport = CType(uow.FindObject(typ, CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), kod)), iImportVfp)


		SetImage()
		If ImportWin IsNot Nothing Then ImportWin.ButtonsBase.Add(Me)
	End Sub


	Public Sub SetStatus(ByVal Stav As eImportVfpStav, logovySubor As String)
		Dim dt As DateTime = Now
		Dim rokString As String = ""
		If StavImport Is Nothing Then Exit Sub
		StavImport.DatumPoslednehoImportu = dt

		If Not logovySubor.IsEmpty Then StavImport.ImportLog = Subory.FileToStr(logovySubor)
		StavImport.Stav = Stav
		If Rocna Then rokString = ", " & Rok & " "
		' Each entry has the form "timestamp login, year - status" plus a line break; the year
		' part appears only for yearly buttons.
		StavImport.Historia += String.Format("{0:dd.MM.yyyy HH:mm} {1}{3}- {2}{4}", dt, uow.AplikaciaDataEcoSun.AktualnyUzivatel.LoginMeno, Stav, rokString, vbCrLf)
		' The status change is committed immediately, before the icon is refreshed.
		uow.CommitChanges()
		SetImage()
	End Sub

	Private Sub SetImage()
		ToolTip = ""
		' With no record, the null-conditional yields Nothing and no case matches, so only the
		' tooltip is cleared.
		Select Case StavImport?.Stav
			Case Is = eImportVfpStav.Nič
				ImageOptions.Image = Nothing
			Case Is = eImportVfpStav.OK
				ImageOptions.Image = My.Resources.Action_Grant
			Case Is = eImportVfpStav.Chyba
				ImageOptions.Image = My.Resources.Action_Deny
				ToolTip = "Pri importe sa vyskytla chyba"
			Case Is = eImportVfpStav.Varovanie
				ImageOptions.Image = My.Resources.screen1
				ToolTip = "Importe prešiel s varovaniami - skontrolujte posledný log"
			Case Is = eImportVfpStav.Prerusene
				ImageOptions.Image = My.Resources.warning
				ToolTip = "Import bol prerušený používateľom"
		End Select

	End Sub

	Public Class ButtonImportPopupMenu
		Inherits PopupMenu

		Public Event ClickMenuButton(ByVal button As BarButtonItem)


		Public Sub New(ByVal lbarManager1 As BarManager, ByVal button As bButtonImport)

			MyBase.New(lbarManager1)

			ItemLinks.Add(GetMenuButton(lbarManager1, "Zobraziť históriu", "hist"))
			ItemLinks.Add(GetMenuButton(lbarManager1, "Zobraziť posledný log", "log"))
		End Sub
		''' <summary>
		''' The tag is what PopupMenu_ClickMenuButton uses to pick the action.
		''' </summary>
		Private Function GetMenuButton(ByVal lbarManager1 As BarManager, ByVal caption As String, ByVal tag As String) As BarButtonItem
			Dim mymenu As BarButtonItem = New BarButtonItem(lbarManager1, caption)
			mymenu.Tag = tag
			AddHandler mymenu.ItemClick, AddressOf mymenu_Click

			Return mymenu
		End Function
		Private Sub mymenu_Click(ByVal sender As Object, ByVal e As ItemClickEventArgs)
			RaiseEvent ClickMenuButton(CType(e.Item, BarButtonItem))
		End Sub

		''' <summary>
		''' Removes the click handlers that GetMenuButton attached, for every item link.
		''' </summary>
		Private Sub menuDisposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
			For Each it As BarItemLink In ItemLinks
				RemoveHandler it.Item.ItemClick, AddressOf mymenu_Click
			Next
		End Sub

	End Class

End Class
