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

End Class
