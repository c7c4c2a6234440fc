' Shows a grid of sales document lines in which each row works out a margin, adjusted by how
' promptly it was paid and by its profit or discount level. The constructor stores four date
' bounds cut to whole days, and on load the form passes the rows returned by DajData to the grid
' panel. Each Data row is filled through its properties and then given its payments through
' Inicializuj or InicializujNew, which set the Friend result fields. Option Compare Text makes
' every string Select Case below ignore letter case.
Option Compare Text

Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.Utils.Svg
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridPodkladyNaMzdy
	Inherits bXtraForm

	''' <summary>
	''' Leaves the four date bounds at their Date default and NovyVypocet False.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	Private ReadOnly polozkyOdDatumu As Date
	Private ReadOnly polozkyDoDatumu As Date
	Private ReadOnly uhradyOdDatumu As Date
	Private ReadOnly uhradyDoDatumu As Date

	Friend NovyVypocet As Boolean = False

	Public Sub New(lAplikaciaWin As AplikaciaWin, polozkyOdDatumu As Date, polozkyDoDatumu As Date, uhradyOdDatumu As Date, uhradyDoDatumu As Date, Optional novyvypocet As Boolean = False)
		MyBase.New(lAplikaciaWin)

		' Only the day part is kept, so any time of day passed in is dropped.
		Me.polozkyOdDatumu = polozkyOdDatumu.Date
		Me.polozkyDoDatumu = polozkyDoDatumu.Date
		Me.uhradyOdDatumu = uhradyOdDatumu.Date
		Me.uhradyDoDatumu = uhradyDoDatumu.Date
		Me.NovyVypocet = novyvypocet

		InitializeComponent()
	End Sub

	''' <summary>
	''' One payment: the initializers take Datum from the last item only and sum Suma over all
	''' items.
	''' </summary>
	Private Class DataUrada

		Public Property Datum As Date
		Public Property Suma As Decimal
	End Class


	Private Sub OnGridLoad(sender As Object, e As EventArgs) Handles Me.Load
		' Stops the designer from loading data when it opens the form.
		If DesignMode Then Exit Sub
		Dim podklady = DajData()

		UPanelGridPodkladyNaMzdy.DC_Postfix = "Podklady na mzdy"
		UPanelGridPodkladyNaMzdy.InitAsParent(podklady, Nothing, AplikaciaWin, False, False, Nothing)
	End Sub

	Private Class Data
		Private Const KoeficientNeskladA01_11_21 As Decimal = 0.2D
		Private Const KoeficientPrenajom As Decimal = 0.55D

		''' <summary>
		''' Rental rows are recognised only by TypDokladu; "200-P." with its trailing dot is a
		''' separate entry from "200-P".
		''' </summary>
		Public ReadOnly Property JePrenajom As Boolean
			Get
				Select Case TypDokladu
					Case "200-P", "200-12P", "217-P", "200-P.", "218-00", "218-10", "215-P"
						Return True
					Case Else
						Return False
				End Select
			End Get
		End Property

		Public Property Datum As Date
		Public Property Organizacia As String
		Public Property CisloDL As Long
		Public Property CisloFA As Long
		Public Property CisloKarty As String
		Public Property NazovKarty As String
		Public Property Sklad As String
		Public Property DatumSplatnosti As Date
		Public Property TypDokladu As String
		Public Property TypPohybu As Integer
		Public Property Dph As Decimal
		Public Property Zaklad As Decimal
		Public Property SumaBezDph As Decimal
		Public Property ZodpovednyPol As String
		Public Property Obchodnik As String
		Public Property VsetkyUhrady As XPCollection(Of tSaldoPol)

		''' <summary>
		''' Day counts from the last payment back to the due date and back to the document date;
		''' they are negative when payment came earlier.
		''' </summary>
		Private uhradenePoSplatnostiDni As Integer
		Private uhradeneVSplatnostiDni As Integer
		Friend UhradaNaPol As Decimal
		Friend Uhradene As Decimal
		Public Property Marza As Decimal
		Public Property MarzaFA As Decimal
		Public Property SumaPriemernaCena As Decimal
		Public Property PriemernaCena As Decimal
		Public Property UprSumaPriemernaCena As Decimal
		Public Property Vydaj As Decimal
		Public Property CenaBezDph As Decimal
		Public Property CenaNakupBezDph As Decimal
		Public Property CenaKomponentu As Decimal
		Public Property CenaKomponentuOriginal As Decimal
		Public Property PocetMJ As Decimal

		Public Property Neskladova As Boolean
		Friend uprMarzaFA As Decimal
		Public Property OidPol As Guid

		Public Property Kategoria2_Nazov As String

		Public ReadOnly Property Kategoria As String
			Get
				Return If(JePrenajom, "Prenájom", "Predaj")
			End Get
		End Property

		Friend MarzaNew As Decimal
		Friend Percento As Decimal
		Friend UhradaNew As Decimal
		Friend KU As Decimal
		Friend KZ As Decimal
		Friend NP As Decimal
		Public Property Zlava As Decimal

		''' <summary>
		''' Throws if uhrady is empty, because of Last, and treats the last item as the latest
		''' payment. Example: SumaBezDph 1000 on a non-stock row gives cost 800, margin 200 and
		''' Percento 25, so KZ is 0.8.
		''' </summary>
		Public Sub Inicializuj(uhrady As IReadOnlyList(Of DataUrada))
			Dim uhradyPosledny = uhrady.Last.Datum
			uhradenePoSplatnostiDni = (uhradyPosledny - DatumSplatnosti).Days
			Uhradene = uhrady.Sum(Function(u) u.Suma)
			uprMarzaFA = MarzaFA

			If Neskladova Then
				UprSumaPriemernaCena = SumaBezDph * 0.8D
			Else
				If JePrenajom Then
					UprSumaPriemernaCena = SumaBezDph * 0.45D
				Else
					Select Case Sklad
						Case "01", "11", "21"
							UprSumaPriemernaCena = SumaBezDph * 0.8D
						Case Else
							Dim prerazkaTryEjky = CenaBezDph * 1.2D
							Dim cena = CenaKomponentu
							' Before 1 April 2022 PriemernaCena replaces CenaKomponentu. A cost at
							' or below 1.2 × CenaBezDph is replaced by 0.6 × CenaBezDph: with
							' CenaBezDph 10 and cost 11 (≤ 12), the cost becomes 6, and Vydaj 5
							' gives 30.
							If Datum < #04/01/2022# Then cena = PriemernaCena
							If cena <= prerazkaTryEjky Then cena = CenaBezDph * 0.6D
							UprSumaPriemernaCena = Vydaj * cena
					End Select
				End If
			End If
			uprMarzaFA = SumaBezDph - UprSumaPriemernaCena

			' With a zero cost base Percento keeps its previous value, which is 0 on a new row, so
			' KZ falls to 0.4.
			If UprSumaPriemernaCena <> 0 Then
				Percento = uprMarzaFA / UprSumaPriemernaCena * 100
			End If


			KU = DajYKoeficient()

			KZ = DajZKoeficient(Percento)
			MarzaNew = uprMarzaFA * KU * KZ

			' Applies the margin's share of Zaklad to the payments with VAT removed. Example: 200
			' / 1000 × 1210 / 1.21 = 200. A Zaklad of 0 gives 0.
			UhradaNaPol = If(Zaklad <> 0, uprMarzaFA / Zaklad * Uhradene / (1 + Dph / 100), 0)
			UhradaNew = UhradaNaPol * KU * KZ

		End Sub

		''' <summary>
		''' Cases are tried in ascending order, so paying early or up to 14 days late gives 1.1, and
		''' more than 180 days late gives 0.
		''' </summary>
		Private Function DajYKoeficient() As Decimal
			Select Case uhradenePoSplatnostiDni
				Case <= 14
					Return 1.1
				Case <= 30
					Return 1.0
				Case <= 45
					Return 0.95
				Case <= 60
					Return 0.85
				Case <= 75
					Return 0.65
				Case <= 90
					Return 0.55
				Case <= 120
					Return 0.45
				Case <= 180
					Return 0.25

				Case Else
					Return 0
			End Select
		End Function

		''' <summary>
		''' The first matching threshold wins. A profit below 10 %, negative included, keeps the 0.4
		''' default.
		''' </summary>
		Public Function DajZKoeficient(zisk As Decimal) As Decimal
			Dim KZ As Decimal = 0.4D
			Select Case zisk
				Case >= 100
					KZ = 1.2D
				Case >= 80
					KZ = 1.15D
				Case >= 70
					KZ = 1.1D
				Case >= 60
					KZ = 1.05D
				Case >= 50
					KZ = 1D
				Case >= 40
					KZ = 0.95D
				Case >= 30
					KZ = 0.9D
				Case >= 20
					KZ = 0.8D
				Case >= 10
					KZ = 0.6D
			End Select

			Return KZ
		End Function

		''' <summary>
		''' Here KZ comes from Zlava and is used only for rentals from the listed warehouses, and
		''' MarzaNew and UhradaNew are scaled by KU alone.
		''' </summary>
		Public Sub InicializujNew(uhrady As IReadOnlyList(Of DataUrada))
			Dim uhradyPosledny = uhrady.Last.Datum
			uhradenePoSplatnostiDni = (uhradyPosledny - DatumSplatnosti).Days
			uhradeneVSplatnostiDni = (uhradyPosledny - Datum).Days
			Uhradene = uhrady.Sum(Function(u) u.Suma)
			uprMarzaFA = MarzaFA

			NP = DajNPKoeficient()
			KZ = DajZZKoeficient(Zlava)
			KU = DajYYKoeficient()

			' An unrecognised Kategoria2_Nazov gives NP 1, so the whole SumaBezDph becomes margin
			' with zero cost.
			If Neskladova Then
				uprMarzaFA = SumaBezDph * NP
				UprSumaPriemernaCena = SumaBezDph * (1 - NP)
			Else
				Select Case Sklad
					Case "03", "13", "23", "01", "11", "21"
						' Example: SumaBezDph 1000 and Zlava 25 give KZ 1.1, margin 1000 × 0.55 ×
						' 1.1 = 605, and cost 450.
						If JePrenajom Then
							uprMarzaFA = SumaBezDph * KoeficientPrenajom * KZ
							UprSumaPriemernaCena = SumaBezDph * (1 - KoeficientPrenajom)
						Else
							uprMarzaFA = SumaBezDph * KoeficientNeskladA01_11_21
							UprSumaPriemernaCena = SumaBezDph * (1 - KoeficientNeskladA01_11_21)
						End If
					Case Else
						uprMarzaFA = SumaBezDph - SumaPriemernaCena
						UprSumaPriemernaCena = SumaPriemernaCena
				End Select
			End If

			MarzaNew = uprMarzaFA * KU

			UhradaNaPol = If(Zaklad <> 0, uprMarzaFA / Zaklad * Uhradene / (1 + Dph / 100), 0)
			UhradaNew = UhradaNaPol * KU

		End Sub

		''' <summary>
		''' Zlava 25 gives 1.1; anything above 90 gives 0.4.
		''' </summary>
		Public Function DajZZKoeficient(zlava As Decimal) As Decimal
			Select Case zlava
				Case <= 20
					Return 1.15
				Case <= 30
					Return 1.1
				Case <= 40
					Return 1.05
				Case <= 50
					Return 1.0
				Case <= 60
					Return 0.95
				Case <= 70
					Return 0.9
				Case <= 80
					Return 0.8
				Case <= 90
					Return 0.6
				Case Else
					Return 0.4

			End Select

		End Function

		''' <summary>
		''' Payment within 21 days of Datum gives 1.15, and within 35 days gives 1.1, whatever the
		''' due date. Only later payments fall through to the overdue scale.
		''' </summary>
		Public Function DajYYKoeficient() As Decimal
			Select Case uhradeneVSplatnostiDni
				Case <= 21
					Return 1.15
				Case <= 35
					Return 1.1
			End Select

			Select Case uhradenePoSplatnostiDni
				Case <= 14
					Return 1.1
				Case <= 30
					Return 1.0
				Case <= 45
					Return 0.95
				Case <= 60
					Return 0.85
				Case <= 75
					Return 0.65
				Case <= 90
					Return 0.55
				Case <= 120
					Return 0.45
				Case <= 180
					Return 0.25
				Case Else
					Return 0
			End Select
		End Function

		''' <summary>
		''' The category text must match in full, apart from case.
		''' </summary>
		Private Function DajNPKoeficient() As Decimal
			Select Case Kategoria2_Nazov
				Case "doprava 0,2"
					Return 0.2
				Case "lešenárske práce 0,1"
					Return 0.1
				Case "oprava 0,2"
					Return 0.2
				Case "práca 0,1"
					Return 0.1
				Case "prenájom 0,55"
					Return 0.55
				Case Else

					Return 1
			End Select

		End Function

	End Class

End Class

End Namespace
