Namespace EcoSun.Win.Pam

	''' <summary>
	''' Trieda pre LINQ pre report 'rptCenaPrace.repx'
	''' </summary>
	''' <remarks>
	''' Vzorový kód:
	''' Dim rpt = From tmp In xpCollection _
	'''           Let polTmp = New rptCenaPrace With {.Cislo = 1, .PracovnyPomer = tmp, .Zamestnanec = "O.chovateľ D.kŕm", .Hs = "0140", .Poradie = 1, .Popis = "M01:"} _
	'''           Select polTmp
	''' Me.DataSource = rpt
	''' </remarks>
	Public Class rptCenaPrace

		Public Property PracovnyPomer As Data.tPamPracovnyPomer
		Public Property Cislo As Integer
		Public Property Zamestnanec As String
		Public Property Hs As String
		Public Property Poradie As Integer
		Public Property Popis As String
		''' <summary>
		''' Months left unset stay zero, so part-year rows still add up.
		''' </summary>
		Public Property Mesiac01 As Decimal
		Public Property Mesiac02 As Decimal
		Public Property Mesiac03 As Decimal
		Public Property Mesiac04 As Decimal
		Public Property Mesiac05 As Decimal
		Public Property Mesiac06 As Decimal
		Public Property Mesiac07 As Decimal
		Public Property Mesiac08 As Decimal
		Public Property Mesiac09 As Decimal
		Public Property Mesiac10 As Decimal
		Public Property Mesiac11 As Decimal
		Public Property Mesiac12 As Decimal
		''' <summary>
		''' Spolu is stored, not computed: changing a month does not update it, so whoever fills the
		''' row sets it.
		''' </summary>
		Public Property Spolu As Decimal
		Public Property Triedenie As Integer
	End Class

End Namespace
