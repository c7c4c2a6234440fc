' Fills a period-type combo and turns the chosen item's key into a period mode plus a period
' string, then raises SelectionChanged with both. Keys 1–12 are single months, 13 means all
' periods, 14 means the current period and 15 means an interval. NastavCriteria depends on the
' keys that NaplnZoznam assigns.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyberTypuObdobiaHelper
	Inherits ToolbarComboHelper

	Public Event SelectionChanged(lIntervalSelected As uPanelVyberObdobia.eSposobVyberuObdobia, lVybraneObdobie As String)

	Private _vybranyTypObdobia As uPanelVyberObdobia.eSposobVyberuObdobia
	Private _vybraneObdobie As String = String.Empty

	Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
		MyBase.New(lPanel, lBarEditItemVyber)
	End Sub

	Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
		MyBase.NastavCriteria(lToolbarComboItem)

		Dim kluc As Integer = CInt(lToolbarComboItem.Kluc)
		' Any key below 13 is treated as a chosen month, and the key itself becomes the period
		' string. For example, key 3 gives "3".
		If kluc < 13 Then
			_vybranyTypObdobia = uPanelVyberObdobia.eSposobVyberuObdobia.Vybrane
			_vybraneObdobie = CStr(lToolbarComboItem.Kluc)
		ElseIf kluc = 14 Then
			_vybranyTypObdobia = uPanelVyberObdobia.eSposobVyberuObdobia.Aktualne
			' Takes the period string from the application's ROT object.
			_vybraneObdobie = CType(panel.oAplikaciaData, AplikaciaBase).ROT.ObdobieStr
		ElseIf kluc = 15 Then
			' In interval mode the period string keeps whatever value it had from the last
			' selection.
			_vybranyTypObdobia = uPanelVyberObdobia.eSposobVyberuObdobia.Interval
		Else
			' Key 13 and any key not handled above end up here.
			_vybranyTypObdobia = uPanelVyberObdobia.eSposobVyberuObdobia.Vsetky
		End If

		RaiseEvent SelectionChanged(_vybranyTypObdobia, _vybraneObdobie)
	End Sub

	Public Overrides Sub NaplnZoznam()
		MyBase.NaplnZoznam()

		Dim item As TypObdobiaItem
		item = New TypObdobiaItem("Všetky", 13)
		Zoznam.Add(item.Kluc, item)
		item = New TypObdobiaItem("Aktuálne", 14)
		Zoznam.Add(item.Kluc, item)
		item = New TypObdobiaItem("V Intervale", 15)
		Zoznam.Add(item.Kluc, item)
		For i As Integer = 1 To 12
			' Month names are padded to two digits, so 3 is shown as "03".
			item = New TypObdobiaItem(i.ToString("D2"), i)
			Zoznam.Add(item.Kluc, item)
		Next
	End Sub

	Private Class TypObdobiaItem
		Inherits SimpleToolbarComboItem

		Public Sub New(lNazov As String, lKey As Integer)
			MyBase.New(lNazov, lKey)
		End Sub

	End Class
End Class
End Namespace
