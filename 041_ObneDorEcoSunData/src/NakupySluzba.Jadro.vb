' Written from its callers (the NakupySluzba*.vb halves, Nakup.vb, tRezervaciaNakupu.vb, 002/021 screens): the core
' helpers of the purchases service that both halves use and nobody declared — module switch, year, permission check,
' lookups that see the unit of work's pending rows, and the per-unit-of-work commit context (Kontext).
Imports System.Linq.Expressions
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public NotInheritable Class NakupySluzba

	Private Shared ReadOnly Konteksty As New ConditionalWeakTable(Of UnitOfWorkEcoSun, Kontext)

	''' <summary>
	''' Purchases are kept when the global setting EvidovatNakupy is on and the unit of work's year is not before
	''' NakupyOdRoku (tNastaveniaOasisGlobal).
	''' </summary>
	Public Shared Function Zapnute(uow As UnitOfWorkEcoSun) As Boolean
		If uow Is Nothing Then Return False
		Dim nastavenia = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis
		Return nastavenia.EvidovatNakupy AndAlso Rok(uow) >= nastavenia.NakupyOdRoku
	End Function

	''' <summary> The accounting year the unit of work belongs to. </summary>
	Private Shared Function Rok(uow As UnitOfWorkEcoSun) As Integer
		Return uow.AplikaciaData.RokAkoInt()
	End Function

	''' <summary> Throws when the current user is not allowed the given right (e.g. PravoRezervovat). </summary>
	Public Shared Sub OverPravo(uow As UnitOfWorkEcoSun, pravo As String)
		If uow.Pristup(pravo) <> ePristup.Povolené Then
			Throw New ExceptionValidaciaCommit("Nemáte oprávnenie na túto operáciu s nákupmi (" & pravo & ").")
		End If
	End Sub

	''' <summary> The object with the given Oid, also one created in this unit of work and not saved yet; Nothing for an empty Oid. </summary>
	Public Shared Function Najdi(Of T As PersistentBase)(uow As UnitOfWorkEcoSun, oid As Guid) As T
		If oid = Guid.Empty Then Return Nothing
		Return uow.FindObject(Of T)(PersistentCriteriaEvaluationBehavior.InTransaction, New BinaryOperator("Oid", oid))
	End Function

	''' <summary>
	''' The rows of the query as this unit of work sees them: rows deleted in it are left out, and rows created in it
	''' and not saved yet are added when they meet the query's filter.
	''' </summary>
	Public Shared Function Riadky(Of T As PersistentBase)(uow As UnitOfWorkEcoSun, dotaz As IEnumerable(Of T)) As List(Of T)
		Dim zoznam As List(Of T) = dotaz.Where(Function(x) Not x.IsDeleted).ToList()
		Dim nove As List(Of T) = uow.GetObjectsToSave().OfType(Of T)().Where(Function(x) uow.IsNewObject(x) AndAlso Not x.IsDeleted AndAlso Not zoznam.Contains(x)).ToList()
		Dim dotazQ = TryCast(dotaz, IQueryable(Of T))
		If nove.Count > 0 AndAlso dotazQ IsNot Nothing Then
			Dim lokalne As IQueryable(Of T) = nove.AsQueryable()
			zoznam.AddRange(lokalne.Provider.CreateQuery(Of T)(New ZamenaZdroja(Of T)(lokalne).Visit(dotazQ.Expression)))
		End If
		Return zoznam
	End Function

	''' <summary> Puts the pending rows in place of the query's database source (the XPQuery constant). </summary>
	Private Class ZamenaZdroja(Of T)
		Inherits ExpressionVisitor
		Private ReadOnly _zdroj As IQueryable(Of T)
		Public Sub New(zdroj As IQueryable(Of T))
			_zdroj = zdroj
		End Sub
		Protected Overrides Function VisitConstant(node As ConstantExpression) As Expression
			If TypeOf node.Value Is XPQueryBase Then Return Expression.Constant(_zdroj)
			Return MyBase.VisitConstant(node)
		End Function
	End Class

	''' <summary> The purchases (lots) of a stock card, pending ones of this unit of work included. </summary>
	Public Shared Function Nakupy(karta As tKarta) As List(Of tKartaStavNakup)
		If karta Is Nothing Then Return New List(Of tKartaStavNakup)
		Dim kartaOid As Guid = karta.Oid
		Return Riadky(karta.Uow, New XPQuery(Of tKartaStavNakup)(karta.Uow).Where(Function(x) x.Karta.Oid = kartaOid)).Where(Function(x) x.Karta Is karta).ToList()
	End Function

	''' <summary> The commit context of the unit of work (one per unit of work, made on first use). </summary>
	Private Shared Function Kontekst(uow As UnitOfWorkEcoSun) As Kontext
		Return Konteksty.GetValue(uow, Function(u) New Kontext())
	End Function

	''' <summary> Marks a purchase record as changed by this service, so its OnSaving/OnDeleting check (OverUlozenie) lets it through. </summary>
	Private Shared Sub Povol(objekt As XpoEcoSun)
		If objekt Is Nothing Then Exit Sub
		If objekt.Oid = Guid.Empty Then objekt.Oid = Guid.NewGuid()
		Kontekst(objekt.Uow).Povolene.Add(objekt.Oid)
	End Sub

	''' <summary>
	''' Touches the card once per unit of work: its purchase revision (ReviziaNakupov) goes up, so two users changing the
	''' same card's purchases at once collide on the card's optimistic lock.
	''' </summary>
	Private Shared Sub Dotkni(karta As tKarta)
		If karta Is Nothing Then Exit Sub
		If Kontekst(karta.Uow).Karty.Add(karta.Oid) Then karta.ReviziaNakupov += 1
	End Sub

	''' <summary>
	''' Called from OnSaving/OnDeleting of tKartaStavNakup, tPolFsNakup and tRezervaciaNakupu: purchase records are
	''' written only through this service (Povol) or by the year transfer (Kontext.Prenos).
	''' </summary>
	Public Shared Sub OverUlozenie(objekt As XpoEcoSun)
		Dim k As Kontext = Kontekst(objekt.Uow)
		If k.Prenos OrElse k.Povolene.Contains(objekt.Oid) Then Exit Sub
		Throw New ExceptionValidaciaCommit("Nákupy a rezervácie nákupov mení iba služba nákupov.")
	End Sub

	''' <summary> Called from tRezervaciaNakupu.OnDeleting: a reservation is deleted only through VymazRezervaciu (or the year transfer). </summary>
	Public Shared Sub OverVymazanieRezervacie(rezervacia As tRezervaciaNakupu)
		Dim k As Kontext = Kontekst(rezervacia.Uow)
		If k.Prenos OrElse k.PovoleneVymazanie.Contains(rezervacia.Oid) Then Exit Sub
		Throw New ExceptionValidaciaCommit("Rezerváciu nákupu možno vymazať iba cez službu nákupov.")
	End Sub

	''' <summary>
	''' The dated quantity changes of a lot: its opening state on the availability date, then every realized movement
	''' (receipt +, issue -), pending ones included. Movements already counted in the opening state (Pociatocny) and planned
	''' ones are left out; with bezVyrovnania also the balancing moves of an opening deficit.
	''' </summary>
	Private Shared Function CasovePohyby(nakup As tKartaStavNakup, bezVyrovnania As Boolean) As List(Of CasovyPohybNakupu)
		Dim uow As UnitOfWorkEcoSun = nakup.Uow
		Dim nakupOid As Guid = nakup.Oid
		Dim vysledok As New List(Of CasovyPohybNakupu)
		vysledok.Add(New CasovyPohybNakupu() With {.Datum = nakup.DatumDostupnosti.Date, .Mnozstvo = nakup.PociatocnyStav_mj})
		For Each p In Riadky(uow, New XPQuery(Of tPolFsNakup)(uow).Where(Function(x) x.Nakup.Oid = nakupOid)).Where(Function(x) x.Nakup Is nakup)
			If p.StavPohybu <> eStavPohybuNakupu.Realizovany Then Continue For
			If bezVyrovnania AndAlso p.Sposob = eSposobPohybuNakupu.VyrovnaniePociatocneho Then Continue For
			vysledok.Add(New CasovyPohybNakupu() With {.Datum = p.Datum.Date, .Mnozstvo = p.Prijem_mj - p.Vydaj_mj})
		Next
		Return vysledok
	End Function

	''' <summary> What a new reservation or issue may still take from the lot at the date: the physically available quantity less what is reserved. </summary>
	Public Shared Function DostupneKDatumu(nakup As tKartaStavNakup, datum As Date) As Decimal
		Return Math.Max(0D, FyzickyDostupneKDatumu(nakup, datum) - nakup.Rezervovane_mj)
	End Function

	''' <summary> The physically available quantity of all lots of the card at the date. </summary>
	Private Shared Function FyzickyDostupneNaKarte(karta As tKarta, datum As Date) As Decimal
		Return Nakupy(karta).Sum(Function(n) FyzickyDostupneKDatumu(n, datum))
	End Function

	''' <summary> The reservations of a lot, pending ones of this unit of work included. </summary>
	Private Shared Function Rezervacie(nakup As tKartaStavNakup) As List(Of tRezervaciaNakupu)
		Dim nakupOid As Guid = nakup.Oid
		Return Riadky(nakup.Uow, New XPQuery(Of tRezervaciaNakupu)(nakup.Uow).Where(Function(x) x.Nakup.Oid = nakupOid)).Where(Function(x) x.Nakup Is nakup).ToList()
	End Function

	''' <summary> Whether any stock document (delivery note) has a line on the card. </summary>
	Private Shared Function MaSkladovuHistoriu(karta As tKarta) As Boolean
		Dim kartaOid As Guid = karta.Oid
		Return New XPQuery(Of tPolFS)(karta.Uow).Any(Function(p) p.SkladKarta.Oid = kartaOid AndAlso p.DokladFS.DL)
	End Function

	''' <summary>
	''' Introduces the card's current stock as one marked, unidentified opening lot (a negative stock as an uncovered
	''' opening issue) and starts tracking purchases on the card from the date (ZavedPociatocny).
	''' </summary>
	Private Shared Sub ZavedSnapshot(karta As tKarta, datum As Date)
		Dim uow As UnitOfWorkEcoSun = karta.Uow
		If Not Zapnute(uow) Then Throw New ExceptionValidaciaCommit("Evidencia nákupov je vypnutá.")
		If karta.NakupyInicializovane Then Throw New ExceptionValidaciaCommit("Nákupy karty sú už zavedené.")
		Dotkni(karta)
		Dim stav As Decimal = karta.Stav
		If stav <> 0D Then
			Dim nakup As New tKartaStavNakup(uow) With {
				.Karta = karta, .NakupOid = Guid.NewGuid(), .DatumNakupu = datum.Date, .DatumDostupnosti = datum.Date, .ZdrojRok = Rok(uow),
				.DruhPovodu = If(stav < 0D, eDruhPovoduNakupu.NepokrytyPociatocny, eDruhPovoduNakupu.Pociatocny),
				.PociatocnyStav_mj = stav, .ZdrojPopis = "Počiatočný stav " & datum.ToShortDateString()}
			Povol(nakup)
			karta.NakupyPociatocnyNakupOid = nakup.Oid
		End If
		karta.NakupyInicializovane = True
		karta.NakupyOd = datum.Date
	End Sub

End Class
