' A toolbar button copies every mail template into the web directory through
' CopySablonNaWebHelper. The helper's priebeh event drives a wait form while the copy runs. Any
' warning the helper gathers is shown after the run ends.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.My
Imports ObneDor.SelneRix.Data
Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridWfsSablonyMailov

	Public Sub New()

		' This call is required by the Component Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.

	End Sub

	Private Sub BarButtonWebDir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonWebDir.ItemClick
		Dim lCCH As CopySablonNaWebHelper
		' Any wait form that is already open is closed before the copy starts.
		Fw.Win.SpolFun.WaitForStartApp(False)
		lCCH = New CopySablonNaWebHelper(oAplikaciaData, False, "Schvaľovanie")
		AddHandler lCCH.priebeh, AddressOf priebeh
		lCCH.PrelozNaWebAllSablonyAdresar()
		If Not lCCH.Vystraha.IsEmpty Then
			Fw.Win.Info.Vystraha(lCCH.Vystraha)
		End If
	End Sub
	''' <summary>
	''' A value of 0 means the copy is in progress and shows the wait form; 1 means it has finished.
	''' Any other value does nothing.
	''' </summary>
	Private Sub priebeh(lstr As String, ako As Integer)
		If ako = 0 Then
			Fw.Win.SpolFun.WaitForStartApp(True, lstr, My.Resources.Pro_uPanelGridWfsSablonyMailov_MomentPrekladamSablonyDoWebAdresara, ParentbXtraForm, New Point)
		ElseIf ako = 1 Then
			Fw.Win.SpolFun.WaitForStartApp(False)
			Fw.Win.Info.Oznam(lstr)
		End If
	End Sub
End Class
End Namespace
