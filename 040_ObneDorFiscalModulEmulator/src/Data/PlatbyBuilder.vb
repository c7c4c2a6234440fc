Option Infer On
Option Strict On
Option Explicit On

Imports System.Text
Imports ObneDor.FiscalModul.Emulator.Extensions

Namespace Data
	''' <summary>
	''' Builder pre vytváranie zoznamu <see cref="Platba">Platieb</see>. 
	''' </summary>
	Public Class PlatbyBuilder
		Private ReadOnly _platby As New List(Of Platba)
		Private _sumaNaUhradu As Decimal
		Private _sumaPlatba As Decimal
		Private _sumaPlatbaHotovost As Decimal
		Private _sumaPlatbaZaokruhlenie As Decimal
		Private _sumaPlatbaVydavok As Decimal
		Private _platbaBilancia As Decimal

		''' <summary>
		''' Vráti read-only kolekciu platieb.
		''' </summary>
		Public ReadOnly Property Platby As IReadOnlyCollection(Of Platba)
			Get
				Return _platby
			End Get
		End Property

		Public ReadOnly Property SumaPlatba As Decimal
			Get
				Return _sumaPlatba
			End Get
		End Property

		Public ReadOnly Property SumaPlatbaHotovost As Decimal
			Get
				Return _sumaPlatbaHotovost
			End Get
		End Property

		Public ReadOnly Property SumaPlatbaZaokruhlenie As Decimal
			Get
				Return _sumaPlatbaZaokruhlenie
			End Get
		End Property

		Public ReadOnly Property SumaPlatbaVydavok As Decimal
			Get
				Return _sumaPlatbaVydavok
			End Get
		End Property

		Public ReadOnly Property PlatbaBilancia As Decimal
			Get
				Return _platbaBilancia
			End Get
		End Property

		''' <summary>
		''' Nastaví sumu na úhradu.
		''' </summary>
		''' <param name="sumaNaUhradu">Suma na úhradu.</param>
		Public Sub NastavSumaNaUhradu(sumaNaUhradu As Decimal)
			_sumaNaUhradu = sumaNaUhradu
			SpocitajBilanciu()
		End Sub

		''' <summary>
		''' Pridá platbu zadanej sumy spôsobom platby (hotovosť, faktúra, karta).
		''' </summary>
		''' <param name="suma">Suma platby.</param>
		''' <param name="sposobPlatby">Spôsob platby. Predvolená hodnota <see cref="SposobPlatby.Hotovost">hotovosť</see>.</param>
		Public Sub PridajPlatbu(suma As Decimal, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost)
			_platby.Add(New Platba(TypPlatby.Prijem, sposobPlatby, suma))

			Dim platby = _platby.Where(Function(p) p.TypPlatby = TypPlatby.Prijem).ToList()
			_sumaPlatba = platby.Sum(Function(p) p.Suma).Zaokruhli(6)
			_sumaPlatbaHotovost = platby.Where(Function(p) p.SposobPlatby = SposobPlatby.Hotovost).Sum(Function(p) p.Suma).Zaokruhli(6)

			SpocitajBilanciu()
		End Sub

		''' <summary>
		''' Pridá výdavok (výplatu zákazníkovi) zadanej sumy spôsobom platby (hotovosť, faktúra, karta).
		''' </summary>
		''' <param name="suma">Suma navráteného výdavku.</param>
		''' <param name="sposobPlatby">Spôsob platby. Predvolená hodnota <see cref="SposobPlatby.Hotovost">hotovosť</see>.</param>
		Public Sub PridajVydavok(suma As Decimal, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost)
			_platby.Add(New Platba(TypPlatby.Vratenie, sposobPlatby, suma))

			_sumaPlatbaVydavok = _platby.Where(Function(p) p.TypPlatby = TypPlatby.Vratenie).Sum(Function(p) p.Suma).Zaokruhli(6)

			SpocitajBilanciu()
		End Sub

		''' <summary>
		''' Pridá platbu zadanej sumy spôsobom platby (hotovosť, faktúra, karta).
		''' <para>Ak je zadaná <paramref name="suma"/> záporná, pridáva výdavok (výplatu zákazníkovi).</para>
		''' </summary>
		''' <param name="suma">Suma platby.</param>
		''' <param name="sposobPlatby">Spôsob platby. Predvolená hodnota <see cref="SposobPlatby.Hotovost">hotovosť</see>.</param>
		Public Sub Pridaj(suma As Decimal, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost)
			If suma < 0 Then
				PridajVydavok(suma, sposobPlatby)
			Else
				PridajPlatbu(suma, sposobPlatby)
			End If
		End Sub

		''' <summary>
		''' Vynuluje stav platieb.
		''' </summary>
		Public Sub VynulujPlatby()
			_platby.Clear()
			_sumaNaUhradu = 0
			_sumaPlatba = 0
			_sumaPlatbaHotovost = 0
			_sumaPlatbaZaokruhlenie = 0
			_sumaPlatbaVydavok = 0
			_platbaBilancia = 0
		End Sub

		''' <summary>
		''' Vráti textový formát vo forme zoznamu platieb.
		''' </summary>
		''' <returns>Platby v textovom formáte.</returns>
		Public Overrides Function ToString() As String
			' Vráti v testovej podobe všetky platby.
			Dim ps As New StringBuilder
			ps.AppendLine($"Na úhradu: {_sumaNaUhradu}")
			ps.AppendLine($"Platba: {_sumaPlatba}, z toho hotovosť: {_sumaPlatbaHotovost}")
			ps.AppendLine($"Zaokrúhlenie: {_sumaPlatbaZaokruhlenie}")
			ps.AppendLine($"Výdavok: {_sumaPlatbaVydavok}")
			ps.AppendLine($"Bilancia: {_platbaBilancia}")
			ps.AppendLine($"{Environment.NewLine}Všetky platby:{Environment.NewLine}")
			For Each platba In Platby
				ps.AppendLine(platba.ToString)
			Next
			Return ps.ToString
		End Function

		''' <summary>
		''' Spočíta bilanciu platev. Následná metóda zapíšeme čo je vyplatené.
		''' </summary>
		Private Sub SpocitajBilanciu()
			' Nastavenie hodnoty platby zaokrúhlenia podľa toho, či sa má aplikovať aj pre úhradu dokladov.
			_sumaPlatbaZaokruhlenie = If(_platby.MozemAplikovatCentoveVyrovnanie(), _sumaNaUhradu.DajCentovyRozdiel(), 0)

			If _sumaNaUhradu < 0 Then
				_platbaBilancia = Math.Abs(_sumaPlatba) - Math.Abs(_sumaPlatbaVydavok) - (Math.Abs(_sumaNaUhradu) - _sumaPlatbaZaokruhlenie)
			Else
				_platbaBilancia = _sumaPlatba - _sumaPlatbaVydavok - (_sumaNaUhradu + _sumaPlatbaZaokruhlenie)
			End If
		End Sub
	End Class
End Namespace
