' Defines a line of a tVyrobnyPrikaz that tracks produced, remaining and correction quantities and
' reports whether stock covers the components still needed. The components come from the line's
' own aggregated list or from the SkladKarta, depending on a global setting and on whether that
' list has entries. Saving a new line that is not a copy fills its own list from the card when the
' setting is on. GenerujUkoloveListky walks the catalogue item's tVykonovaNorma rows in order and
' creates or refreshes one Typ 0 tUkolovyListok per operation, numbering new ones from a
' tCiselnyRad.
Imports DevExpress.Xpo, System.ComponentModel
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Base

<Aplikacia(eAplikaciaTyp.EcoSunFenrevel), NazovTabulky("Položka VP", "Položky VP")> _
Public Class tVyrobnyPrikazPol
	Inherits tPol

	Public Enum eDostatok
		<Description("?")> Neznáme
		<Description("Áno")> Áno
		<Description("Nie")> Nie
		<Description("Vyrobené")> Vyrobené
	End Enum

	''' <summary>
	''' Registers a tVyrobnyPrikazPolValidator with ValidatorGlobal and passes what PridajValidator
	''' returns to InitValidator.
	''' </summary>
	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
		Me.InitValidator(ValidatorGlobal.PridajValidator(New tVyrobnyPrikazPolValidator))
	End Sub

#Region "Deklaracia"
	''' <summary>
	''' XPO pairs this reference with the collection end that uses the same association name on
	''' tVyrobnyPrikaz.
	''' </summary>
	<DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "VyrobnyPrikaz", "Výrobný príkaz"), Association("VP-PolVP")> _
	Public Property VyrobnyPrikaz() As tVyrobnyPrikaz
		Get
			Return _VyrobnyPrikaz
		End Get
		Set(ByVal value As tVyrobnyPrikaz)
			SetPropertyValue("VyrobnyPrikaz", _VyrobnyPrikaz, value)
		End Set
	End Property
	Private _VyrobnyPrikaz As tVyrobnyPrikaz

	<DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "DatumExpedicie", "Dátum expedície")> _
	Public Property DatumExpedicie() As DateTime
		Get
			Return _datumExpedicie
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue("DatumExpedicie", _datumExpedicie, value)
		End Set
	End Property
	Private _datumExpedicie As DateTime

	''' <summary>
	''' Not stored in the database, so the value lives only on this object instance.
	''' </summary>
	<NonPersistent, ShowInGrid(InGrid.Show), DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "MnozstvoCiastocne", "Prijaté z výroby")> _
	Public Property MnozstvoCiastocne() As Decimal
		Get
			Return _mnozstvoCiastocne
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(NameOf(MnozstvoCiastocne), _mnozstvoCiastocne, value)
		End Set
	End Property
	Private _mnozstvoCiastocne As Decimal

	<ShowInGrid(InGrid.Show), DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "Vyrobene", "Vyrobené VP")> _
	Public Property Vyrobene() As Decimal
		Get
			Return _vyrobene
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Vyrobene", _vyrobene, value)
		End Set
	End Property
	Private _vyrobene As Decimal

	<ShowInGrid(InGrid.Show), DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "VyrobeneAktRok", "Vyrobené")> _
	Public Property VyrobeneAktRok() As Decimal
		Get
			Return _vyrobeneAktRok
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("VyrobeneAktRok", _vyrobeneAktRok, value)
		End Set
	End Property
	Private _vyrobeneAktRok As Decimal

	<ShowInGrid(InGrid.Show), DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "PocStavVyrobene", "Počiatočný stav vyrobené")> _
	Public Property PocStavVyrobene() As Decimal
		Get
			Return _pocStavVyrobene
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("PocStavVyrobene", _pocStavVyrobene, value)
		End Set
	End Property
	Private _pocStavVyrobene As Decimal

	''' <summary>
	''' Computed as Prijem_mj minus Vyrobene minus Korekcia_mj, with a null correction read as 0.
	''' For example, 100 received, 60 produced and a correction of 5 give 35. Because it is an
	''' alias, it can also be used in criteria.
	''' </summary>
	<ShowInGrid(InGrid.Show), DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "ZostavaVyrobit", "Zostáva vyrobiť"),
	PersistentAlias("Prijem_mj - Vyrobene - iif(isnull(Korekcia_mj), 0, Korekcia_mj)")> _
	Public ReadOnly Property ZostavaVyrobit() As Decimal
		Get
			Return DirectCast(EvaluateAlias(NameOf(ZostavaVyrobit)), Decimal)
		End Get
	End Property
	Private _zostavaVyrobit As Decimal

	<DXDisplayName(GetType(tPolInv), "EcoSunDataRes", "ObjednavkaPol", "Položka OBJ")> _
	Public Property ObjednavkaPol() As tPolOPF
		Get
			Return _objednavkaPol
		End Get
		Set(ByVal value As tPolOPF)
			SetPropertyValue("ObjednavkaPol", _objednavkaPol, value)
		End Set
	End Property
	Private _objednavkaPol As tPolOPF

	<DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "Korekcia", "Korekcia")> _
	Public Property Korekcia() As Decimal
		Get
			Return _korekcia
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(NameOf(Korekcia), _korekcia, value)
		End Set
	End Property
	Private _korekcia As Decimal

	<DXDisplayName(GetType(tVyrobnyPrikazPol), "EcoSunDataRes", "Korekcia_mj", "Korekcia MJ")> _
	Public Property Korekcia_mj() As Decimal
		Get
			Return _korekcia_mj
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(NameOf(Korekcia_mj), _korekcia_mj, value)
		End Set
	End Property
	Private _korekcia_mj As Decimal

	<Aggregated, Association("VpPol-Komponent", GetType(tKomponentar))> _
	Public ReadOnly Property Komponenty() As XPCollectionSun(Of tKomponentar)
		Get
			Return GetCollection(Of tKomponentar)(NameOf(Komponenty))
		End Get
	End Property

	''' <summary>
	''' Returns the line's own Komponenty only when VpKomponentare is on and the list is non-empty.
	''' Otherwise it returns the card's list, or Nothing when there is no SkladKarta.
	''' </summary>
	Public ReadOnly Property KomponentyAplikovane() As XPCollectionSun(Of tKomponentar)
		Get
			If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpKomponentare AndAlso Komponenty.Count > 0 Then
				Return Komponenty
			Else
				Return SkladKarta?.Komponenty
			End If
		End Get
	End Property

	<DXDisplayName(GetType(tPolInv), "EcoSunDataRes", "DostatokKomponentov", "Dostatok komponentov"), NonPersistent, ShowInGrid(InGrid.None)> _
	Public ReadOnly Property DostatokKomponentov() As eDostatok
		Get
			' Reads VyrobnyPrikaz.Stav, so the order must be set. A Stav of V or +, or nothing
			' left to produce, counts as Vyrobené before any stock is checked.
			If VyrobnyPrikaz.Stav = "V" Or VyrobnyPrikaz.Stav = "+" Or ZostavaVyrobit <= 0 Then
				Return eDostatok.Vyrobené
			End If
			' Without a card the answer is Neznáme, even when the line has its own components.
			If SkladKarta Is Nothing Then
				Return eDostatok.Neznáme
			End If

			For Each komponentar As tKomponentar In KomponentyAplikovane
				' Components whose catalogue character is Neskladová are not stock-checked.
				Select Case komponentar.Komponent?.Katalog?.Charakter
					Case eCharakterKarty.Neskladová
						Continue For
				End Select

				' A fixed quantity is compared with stock as is; otherwise it is a per-unit
				' amount. For example, 2 per unit with 35 remaining needs 70, so a stock of 60
				' returns Nie. The first shortage ends the loop.
				If komponentar.FixneMnozstvo Then
					If komponentar.Mnozstvo > komponentar.Komponent.Stav Then
						Return eDostatok.Nie
					End If
				Else
					If komponentar.Mnozstvo * ZostavaVyrobit > komponentar.Komponent.Stav Then
						Return eDostatok.Nie
					End If
				End If
			Next

			' Reached when every stock-checked component is covered, including when the list is
			' empty.
			Return eDostatok.Áno
		End Get
	End Property
	Private _postacujuKomponenty As eDostatok
#End Region

#Region "IOasovyDoklad"
	''' <summary>
	''' The line's parent document is the same VyrobnyPrikaz in both document roles.
	''' </summary>
	Public Overrides ReadOnly Property DokladFenrevel() As tDoklad
		Get
			Return VyrobnyPrikaz
		End Get
	End Property

	Public Overrides ReadOnly Property DokladFenrevelShop() As tDokladFenrevelShop
		Get
			Return VyrobnyPrikaz
		End Get
	End Property

	''' <summary>
	''' These lines have no wrapping parent line, so this returns Nothing and SetObalPolozkaBase
	''' ignores its argument.
	''' </summary>
	Public Overrides ReadOnly Property ObalPolozkaBase() As tPol
		Get
			Return Nothing
		End Get
	End Property

	Public Overrides Sub SetDokladFenrevel(ByVal lDokladFenrevel As tDoklad)
		' CType throws InvalidCastException if the document passed is not a tVyrobnyPrikaz.
		SetDokladValue(Of tVyrobnyPrikaz)("DokladFenrevel", VyrobnyPrikaz, CType(lDokladFenrevel, tVyrobnyPrikaz))
	End Sub

	Public Overrides Sub SetDokladFenrevelShop(ByVal lDokladFenrevelShop As tDokladFenrevelShop)
		SetDokladValue(Of tVyrobnyPrikaz)("DokladFenrevelShop", VyrobnyPrikaz, CType(lDokladFenrevelShop, tVyrobnyPrikaz))
	End Sub

	Public Overrides Sub SetObalPolozkaBase(ByVal lObalPolozkaBase As tPol)

	End Sub
#End Region

	Protected Overrides Sub OnSaving()
		MyBase.OnSaving()

		' The base save logic still runs when application logic is switched off.
		If AplikacnaLogikaVypnuta Then
			Return
		End If

		' Copied lines keep whatever components they already carry.
		If NovyZaznam AndAlso Not JeKopia AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpKomponentare Then
			KopirujKomponentarZKartyNaVP()
		End If
	End Sub

	Friend Sub GenerujUkoloveListky()
		Dim ulist As tUkolovyListok
		' The number series is taken first by the key in settings, then by the name Všeobecný,
		' then by Tpoh 0. It can still be Nothing after all three.
		Dim CiselnyUL As tCiselnyRad = Uow.GetObjectByKey(Of tCiselnyRad)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CiselnyRadUL)
		Dim cislo As Long = -1

		Dim vvn = Katalog.VykonovaNorma
		' Sorting by iPoradieRiadku fixes the order in which operations are handled, and so the
		' order in which new tickets get their numbers.
		vvn.Sorting = New SortingCollection From {New SortProperty(NameOf(tVykonovaNorma.iPoradieRiadku), SortingDirection.Ascending)}
		If CiselnyUL Is Nothing Then
			CiselnyUL = (From r As tCiselnyRad In New XPQuery(Of tCiselnyRad)(Uow) Where r.Nazov = "Všeobecný").FirstOrDefault
		End If
		If CiselnyUL Is Nothing Then
			CiselnyUL = (From r As tCiselnyRad In New XPQuery(Of tCiselnyRad)(Uow) Where CType(r.Tpoh, Integer) = 0).FirstOrDefault
		End If

		For Each vn In vvn
			' Looks for an existing Typ 0 ticket for this order and operation, so running the
			' method again updates tickets instead of duplicating them.
			ulist = Uow.FindObject(Of tUkolovyListok)(CriteriaOperator.Parse(NameOf(tUkolovyListok.VyrobnyPrikaz) & " = ? and " & NameOf(tUkolovyListok.OperaciaVN) & " = ?", VyrobnyPrikaz, vn) And CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) CInt(x.Typ) = 0))
			If ulist Is Nothing Then
				ulist = New tUkolovyListok(Uow)
				ulist.Datum = Nothing
			Else
				' Existing tickets that already have a time for the operation or a date are left
				' untouched.
				If ulist.CasZaOperaciu <> 0 Or ulist.Datum <> Nothing Then
					Continue For
				End If
			End If
			ulist.PoradoveCislo = vn.PoradoveCislo
			ulist.VyrobnyPrikaz = VyrobnyPrikaz
			ulist.Vyrobok = Katalog
			ulist.OperaciaVN = vn
			ulist.KusyDobre = Prijem_mj

			' Prepocitaj runs after the quantity, operation and product are set, so it works from
			' the current values.
			ulist.Prepocitaj()

			If ulist.NovyZaznam Then
				' -1 marks that no new ticket has been numbered yet in this run. The first new
				' ticket takes NajdiMaxCisloDokladu.
				If cislo = -1 Then
					ulist.Cislo = ulist.NajdiMaxCisloDokladu
				Else
					Dim i As Integer = 0
					' Later tickets start from the previous number and advance while
					' DajDalsieCislo yields a number already held by a Typ 0 ticket. The search
					' gives up after 100 tries.
					Do While Uow.FindObject(Of tUkolovyListok)(CriteriaOperator.Parse("Cislo = ?", DataSpolfunEcoSun.DajDalsieCislo(ulist.Datum, CiselnyUL, cislo)) And CriteriaOperator.FromLambda(Of tUkolovyListok)(Function(x) CInt(x.Typ) = 0)) IsNot Nothing
						i += 1
						cislo += 1
						If i = 100 Then Exit Do
					Loop
					ulist.Cislo = DataSpolfunEcoSun.DajDalsieCislo(ulist.Datum, CiselnyUL, cislo)
				End If
				' Remembers the last assigned number, so the next new ticket continues from it.
				cislo = ulist.Cislo
			End If
			' Set on every ticket that was not skipped, so its number is kept.
			ulist.PonechatCislo = True
		Next
	End Sub

	Protected Overrides Function IgnorovatZamknuteObdobie() As Boolean
		Dim pc As Integer? = LogZmien?.ChangedProperties?.Count

		' A null change count compares as not greater than 0, so the locked period is
		' respected. Only a lone change of Korekcia_mj under Rallevik bypasses it.
		If pc > 0 Then
			If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik AndAlso pc = 1 AndAlso
				LogZmien.ChangedProperties(0).PropertyMember.Name = NameOf(Korekcia_mj) Then

				Return True
			End If
		End If

		Return False
	End Function

	Public Sub KopirujKomponentarZKartyNaVP()
		If SkladKarta Is Nothing Then
			Return
		End If

		' Existing own components are deleted first, so repeated calls replace the list instead of
		' adding to it.
		Uow.Delete(Komponenty)
		Dim kNova As tKomponentar
		Dim karta = SkladKarta
		' The card's components are gathered into a separate list before copies are created from
		' them.
		Dim lstKom As New List(Of tKomponentar)
		For Each k In karta.Komponenty
			lstKom.Add(k)
		Next

		For Each k In lstKom
			kNova = k.Kopia
			kNova.VyrobnyPrikazPol = Me
			' Each copy is attached to this line and loses its Vyrobok link, so it belongs to the
			' line rather than to the product card.
			kNova.Vyrobok = Nothing
			Komponenty.Add(kNova)
		Next

		lstKom.Clear()

	End Sub

End Class
