' Shows a fixed checklist of twelve items for one tPripad and keeps their state in the case's
' ChecklistStr. Each item's Requested, Received and NA flags form a three-digit binary number,
' which is stored as a decimal 0 to 7, with items joined by semicolons in Index order. Call
' Inicializacia after construction: it stores the case first, because building items reads
' ChecklistStr, then binds the grid. Every edited cell rewrites the whole string.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Extensions
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class PanelChecklist
	Inherits bPanelData

#Region "Private - premenne triedy"
	'premenne formu
	Private PovolitEdit As Boolean
	Private Zoznam As XPCollectionSun(Of tChecklistPolozka)
	Private Pripad As tPripad
	Private ADE As AplikaciaDataSelneRix
	Private AWE As AplikaciaWinSelneRix
	Private Uow As UnitOfWorkSelneRix
#End Region


#Region "Public - inicializacia"
	Public Sub New(ByVal pAplikaciaWinSelneRix As AplikaciaWinSelneRix, ByVal pUow As UnitOfWorkSelneRix, ByVal pPovolitEdit As Boolean)

		' Tento hovor je vyzadovani Windows Form Designera.
		InitializeComponent()

		AWE = pAplikaciaWinSelneRix
		ADE = pAplikaciaWinSelneRix.AplikaciaDataSelneRix
		Uow = pUow
		PovolitEdit = pPovolitEdit
	End Sub
	Public Sub Inicializacia(ByVal pPripad As tPripad)
		Pripad = pPripad
		InicializaciaData()
		InicializaciaDesign()
	End Sub
	Private Sub InicializaciaData()
		Zoznam = New XPCollectionSun(Of tChecklistPolozka)(Uow, False)
		' Each index is the item's position in ChecklistStr, so inserting or reordering items here
		' changes which stored value each item reads.
		Zoznam.Add(VratPolozka(0, "Proforma Invoice"))
		Zoznam.Add(VratPolozka(1, "AOC certificate"))
		Zoznam.Add(VratPolozka(2, "Insurance certificate"))
		Zoznam.Add(VratPolozka(3, "Airworthiness certificate"))
		Zoznam.Add(VratPolozka(4, "Handling fees"))
		Zoznam.Add(VratPolozka(5, "Hotel"))
		Zoznam.Add(VratPolozka(6, "Car rental"))
		Zoznam.Add(VratPolozka(7, "Transport"))
		Zoznam.Add(VratPolozka(8, "ID card"))
		Zoznam.Add(VratPolozka(9, "Customer office"))
		Zoznam.Add(VratPolozka(10, "Kick off meeting"))
		Zoznam.Add(VratPolozka(11, "Prepayment invoice"))
		BGridControlZoznam.DataSource = Zoznam

	End Sub
	Private Sub InicializaciaDesign()
		BGridControlZoznam.BeginUpdate()
		BGridViewZoznam.OptionsBehavior.Editable = PovolitEdit
		BGridControlZoznam.EndUpdate()
	End Sub
	Private Function VratPolozka(ByVal pIndex As Integer, ByVal pNazov As String) As tChecklistPolozka
		Dim tmp As New tChecklistPolozka(Uow)
		tmp.Index = pIndex
		tmp.Nazov = pNazov
		' For example, value 5 gives binary "101", so Requested and NA are set and Received is
		' not. Value 2 gives "10", padded to "010", so only Received is set.
		If Pripad.ChecklistStr.IsEmpty = False Then
			Dim str() As String = Pripad.ChecklistStr.Split(";"c)
			' An empty or short string, or a value outside 0 to 7, leaves the item's flags at
			' their defaults.
			If str.IsValidIndex(pIndex) Then 'prevencia kvoli tomu, ze sa vygenerovalo 11 stat kod do original checklist stringu
				Dim tmpInt As Integer = str(pIndex).ToInteger
				If tmpInt >= 0 AndAlso tmpInt <= 7 Then
					Dim tmpStr As String = Matematicke.DEC2BIN(tmpInt).PadLeft(3, "0"c)
					tmp.Requested = tmpStr.Substring(0, 1).Equals("1")
					tmp.Received = tmpStr.Substring(1, 1).Equals("1")
					tmp.NA = tmpStr.Substring(2, 1).Equals("1")
				End If
			End If
		End If
		Return tmp
	End Function
	Private Function VratChecklistStr() As String
		Dim tmp As String = String.Empty

		'=>
		'premenne
		Dim tmport As String

		'=>
		'bin > dec
		For Each tmpPolozka As tChecklistPolozka In Zoznam.OrderBy(Function(x) x.Index)
			tmport = String.Empty
			tmport &= If(tmpPolozka.Requested, "1", "0")
			tmport &= If(tmpPolozka.Received, "1", "0")
			tmport &= If(tmpPolozka.NA, "1", "0")
			' Each pass prepends a semicolon, so the final Trim removes the leading one, giving
			' for example "5;0;2".
			tmp = $"{tmp};{Matematicke.BIN2DEC(tmport)}"
		Next
		'<=

		Return tmp.Trim(";"c)
		'<=
	End Function
#End Region

#Region "Gridview"
	Private Sub BGridViewZoznam_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BGridViewZoznam.CellValueChanged
		Pripad.ChecklistStr = VratChecklistStr()
	End Sub

#End Region


End Class
End Namespace
