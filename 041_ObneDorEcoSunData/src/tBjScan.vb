' Represents one persisted production scan at a workplace, with derived shift, duration and
' idle-time values. A new record copies the two-shift or three-shift mode from the session's
' application settings at construction. Shift values come from the hour of Datum, and Trvanie uses
' either a caller-supplied previous scan or the shift start. Prestoj subtracts a configured limit
' from Trvanie. The shared queries load non-box scans for a working day running from 06:00 to
' 06:00 and then refresh the newest ones. Box fields describe automatically created box events,
' which the save and delete hooks treat as immutable.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data


''' <summary> Sken výroby. </summary>
<NazovTabulky("Sken výroby", "Skeny výroby")>
<Aplikacia(11), OptimisticLocking(False)>
Public Class tBjScan
	Inherits XpoEcoSunRocna

	''' <summary>
	''' Backing value for DvojZmenka. It is filled from the global setting when a new record is
	''' constructed and is stored with the record, so it decides which shift scheme Smena uses.
	''' </summary>
	Private _dvojZmenka As Boolean

	''' <summary> ctor. </summary>
	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub


	''' <summary>
	''' The mode is read from the session's application data only at construction time. Changing the
	''' setting later does not alter existing records.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		Dim d = CType(Session, UnitOfWorkEcoSun)
		Dim a = TryCast(d.AplikaciaData, AplikaciaDataEcosun)
		Me._dvojZmenka = a.Nastavenia.GlobalOasis.DvojZmenka
	End Sub


	Protected Overrides Sub OnSaving()
		' The old value is checked too, so clearing BoxCyklus on a saved record cannot bypass the
		' box rules.
		Dim a = TryCast(GetOldValue("BoxCyklus", Nothing), tTorteVanCyklus)
		If Me.BoxCyklus IsNot Nothing OrElse a IsNot Nothing Then
			' Krabicový cyklus a detail sú nemenné. Skeny pre krabice sa vytvárajú automaticky
			' a po uložení sa už nemenia, žiadne akcie nad nimi
			If Not Me.NovyZaznam Then Throw New InvalidOperationException("Krabicová udalosť je nemenná. Použite storno.")
			' A new box event is accepted only when the cycle has a workplace, the quantity is
			' positive, BoxPracovnyDen equals the cycle's working day, and this scan's workplace
			' has the same Oid as the cycle's workplace.
			If Me.BoxCyklus Is Nothing OrElse Me.BoxCyklus.Pracovisko Is Nothing _
				OrElse Me.BoxMnozstvo <= 0 OrElse Me.BoxPracovnyDen <> Me.BoxCyklus.PracovnyDen _
				OrElse Me.Pracovisko Is Nothing OrElse Me.Pracovisko.Oid <> Me.BoxCyklus.Pracovisko.Oid Then
				Throw New InvalidOperationException("Neplatná krabicová udalosť.")
			End If
		End If
		MyBase.OnSaving()
	End Sub


	Protected Overrides Sub OnDeleting()
		' Both the current and the old BoxCyklus are checked, so a record that ever carried a box
		' cycle cannot be deleted.
		If Me.BoxCyklus IsNot Nothing OrElse Me.GetOldValue("BoxCyklus", Nothing) IsNot Nothing Then
			Throw New InvalidOperationException("Krabicové udalosti sa nemažú. Použite storno.")
		End If
		MyBase.OnDeleting()
	End Sub


	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "DvojZmenka", "DvojZmenka")>
	Public Property DvojZmenka() As Boolean
		Set(ByVal value As Boolean)
			MyBase.SetPropertyValue(Of Boolean)("DvojZmenka", _dvojZmenka, value)
		End Set
		Get
			Return Me._dvojZmenka
		End Get
	End Property

	Private _Datum As DateTime
	<Indexed()>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Datum", "Dátum")>
	Public Property Datum As DateTime
		Get
			Return _Datum
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue(Of DateTime)("Datum", _Datum, value)
		End Set
	End Property

	''' <summary>
	''' Evaluated in the database criteria language and cast to eTypZmeny: hours 6–13 give 0, hours
	''' 14–21 give 1, and hours 22–23 and 0–5 give 2. For example, 23:30 yields 2.
	''' </summary>
	<PersistentAlias("Iif(GetHour(Datum) >= 6 And GetHour(Datum) < 14, 0, Iif(GetHour(Datum) >= 14 And GetHour(Datum) < 22, 1, 2))")>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "SmenaTrojzmenka", "Smena (3-zmeny)")>
	Public ReadOnly Property SmenaTrojzmenka As eTypZmeny
		Get
			Return CType(EvaluateAlias("SmenaTrojzmenka"), eTypZmeny)
		End Get
	End Property

	''' <summary>
	''' Two-shift split: hours 6–17 give 0 and all other hours give 1. For example, 19:00 yields 1.
	''' </summary>
	<PersistentAlias("Iif(GetHour(Datum) >= 6 And GetHour(Datum) < 18, 0, 1)")>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "SmenaDvojzmenka", "Smena (2-zmeny)")>
	Public ReadOnly Property SmenaDvojzmenka As eTypZmeny
		Get
			Return CType(EvaluateAlias("SmenaDvojzmenka"), eTypZmeny)
		End Get
	End Property

	''' <summary>
	''' Smena is not stored, so queries cannot filter on it. The shift-based queries below filter by
	''' it in memory instead.
	''' </summary>
	<NonPersistent()>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Smena", "Smena")>
	Public ReadOnly Property Smena As eTypZmeny
		Get
			If DvojZmenka Then
				Return SmenaDvojzmenka
			Else
				Return SmenaTrojzmenka
			End If
		End Get
	End Property

	Private _Pracovisko As tBjPracovisko
	<Indexed()>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Pracovisko", "Pracovisko")>
	Public Property Pracovisko As tBjPracovisko
		Get
			Return _Pracovisko
		End Get
		Set
			SetPropertyValue(Of tBjPracovisko)("Pracovisko", _Pracovisko, Value)
		End Set
	End Property

	Private _Produkt As tKarta
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Produkt", "Produkt")>
	Public Property Produkt As tKarta
		Get
			Return _Produkt
		End Get
		Set
			SetPropertyValue(Of tKarta)("Produkt", _Produkt, Value)
		End Set
	End Property

	Private _Typ As eTypScan
	<Indexed()>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Typ", "Typ skenu")>
	Public Property Typ As eTypScan
		Get
			Return _Typ
		End Get
		Set
			SetPropertyValue(Of eTypScan)("Typ", _Typ, Value)
		End Set
	End Property

	Private _Chyba As tBjChyba
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Chyba", "Chyba")>
	Public Property Chyba As tBjChyba
		Get
			Return _Chyba
		End Get
		Set
			SetPropertyValue(Of tBjChyba)("Chyba", _Chyba, Value)
		End Set
	End Property

	''' <summary>
	''' Not persisted and never filled by the queries here. A caller must set it before Trvanie
	''' measures the gap from the preceding scan.
	''' </summary>
	Private _Predchadzajuci As tBjScan
	<NonPersistent()>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Predchadzajuci", "Predchadzajuci")>
	Public Property Predchadzajuci As tBjScan
		Get
			Return _Predchadzajuci
		End Get
		Set
			SetPropertyValue(Of tBjScan)("Predchadzajuci", _Predchadzajuci, Value)
		End Set
	End Property

	<NonPersistent()>
	<DXDisplayName(GetType(tBjScan), "EcoSunDataRes", "Trvanie", "Trvanie")>
	Public ReadOnly Property Trvanie As TimeSpan
		Get
			' A new shift restarts the measurement. In three-shift mode, a scan at 14:20 whose
			' predecessor was at 13:50 gets 20 minutes counted from 14:00, not 30 minutes.
			If Predchadzajuci Is Nothing OrElse Smena <> Predchadzajuci.Smena Then
				Return Datum - SmenaZaciatok
			Else
				Return Datum - Predchadzajuci.Datum
			End If
		End Get
	End Property

	''' <summary>
	''' Shared by all scans in the process. The value is read once on the first Prestoj access and
	''' reused afterwards.
	''' </summary>
	Public Shared PrestojLimit As TimeSpan = TimeSpan.Zero
	Private Shared _PrestojLimitNacitany As Boolean

	<NonPersistent()>
	Public ReadOnly Property Prestoj As TimeSpan
		Get
			Prestoj = TimeSpan.Zero
			If Not _PrestojLimitNacitany Then
				' The setting is interpreted as seconds. For example, 300 gives a five-minute
				' limit.
				PrestojLimit = New TimeSpan(0, 0, AplikaciaDataEcoSun.Nastavenia.GlobalOasis.BjScanPrestoj)
				_PrestojLimitNacitany = True
			End If
			' Only the part above the limit counts as idle time. With a 5-minute limit and Trvanie
			' of 8 minutes, Prestoj is 3 minutes; at or under the limit it stays zero.
			If Trvanie > PrestojLimit Then
				Prestoj = Trvanie - PrestojLimit
			End If
		End Get
	End Property
	<NonPersistent()>
	Public ReadOnly Property PrestojMin As Decimal
		Get
			' Fractional minutes are kept, so 90 seconds gives 1.5.
			Return CType(Prestoj.TotalMinutes, Decimal)
		End Get
	End Property

	<NonPersistent()>
	Public ReadOnly Property SmenaZaciatok As DateTime
		Get
			' Builds the shift start on the calendar date of Datum, using the same hour boundaries
			' as the SmenaDvojzmenka and SmenaTrojzmenka aliases.
			If DvojZmenka Then
				Select Case Smena
					Case eTypZmeny.Ranná : Return Datum.Date.AddHours(6)
					Case eTypZmeny.Poobedná : Return Datum.Date.AddHours(18)
				End Select
			Else
				Select Case Smena
					Case eTypZmeny.Ranná : Return Datum.Date.AddHours(6)
					Case eTypZmeny.Poobedná : Return Datum.Date.AddHours(14)
					Case eTypZmeny.Nočná : Return Datum.Date.AddHours(22)
				End Select
			End If
		End Get
	End Property

	''' <summary>
	''' Uses the current clock rather than Datum. Two-shift mode returns Ranná for hours 6–17 and
	''' Poobedná otherwise. Three-shift mode returns Ranná for 6–13, Poobedná for 14–21 and Nočná
	''' for the rest.
	''' </summary>
	Public ReadOnly Property AktualnaSmena As eTypZmeny
		Get
			If DvojZmenka Then
				Dim x = Now.Hour
				Dim poobedna = (x >= 6 AndAlso x <= 17)
				If poobedna Then
					Return eTypZmeny.Ranná
				Else
					Dim ranna = (x >= 18 AndAlso x <= 23) OrElse (x >= 0 AndAlso x <= 5)
					If ranna Then Return eTypZmeny.Poobedná
				End If
			Else
				Dim x = Now.Hour
				Dim ranna = (x >= 6 AndAlso x <= 13)
				If ranna Then
					Return eTypZmeny.Ranná
				Else
					Dim poobedna = (x >= 14 AndAlso x <= 21)
					If poobedna Then
						Return eTypZmeny.Poobedná
					Else
						Dim nocna = (x = 22 OrElse x = 23) OrElse (x >= 0 AndAlso x <= 5)
						If nocna Then Return eTypZmeny.Nočná
					End If
				End If
			End If
		End Get
	End Property

#Region "Static queries"

	''' <summary> Načíta skeny za daný pracovný deň na danom pracovisku. </summary>
	Public Shared Function VratSkenyZaPracovnyDenPracovisko(pDatum As Date, pPracovisko As tBjPracovisko) As List(Of tBjScan)
		' The working day for pDatum runs from 06:00 on its date up to, but not including, 06:00
		' the next day. A scan at 03:00 the following morning therefore belongs to pDatum. Box
		' scans are excluded, and results are ordered by Datum.
		Dim low = pDatum
		Dim lox = pPracovisko
		' The query runs in the workplace's session, so the returned scans belong to that unit of
		' work.
		Dim q As New XPQuery(Of tBjScan)(lox.Uow)

		Dim zoz = (From s In q
				   Where s.BoxCyklus Is Nothing AndAlso s.Datum >= low.Date.AddHours(6) AndAlso
					   s.Datum < low.Date.AddHours(6).AddDays(1) AndAlso
					   s.Pracovisko.Oid = lox.Oid
				   Order By s.Datum).ToList
		' Refreshes the newest scans after materializing the list, so recently changed records
		' show stored values.
		SkenyReload(zoz)
		Return zoz
	End Function

	''' <summary> Načíta skeny za daný pracovný deň, smenu a pracovisko. </summary>
	Public Shared Function VratSkenyZaPracovnyDenSmenuPracovisko(pDatum As Date, pSmena As eTypZmeny, pPracovisko As tBjPracovisko) As List(Of tBjScan)
		Dim loy = pDatum
		Dim lpa = pSmena
		Dim loz = pPracovisko
		Dim q As New XPQuery(Of tBjScan)(loz.Uow)

		Dim zoz = (From s In q
				   Where s.BoxCyklus Is Nothing AndAlso s.Datum >= loy.Date.AddHours(6) AndAlso
					   s.Datum < loy.Date.AddHours(6).AddDays(1) AndAlso
					   s.Pracovisko.Oid = loz.Oid
				   Order By s.Datum).ToList
		SkenyReload(zoz)
		' The shift filter is applied after loading because Smena is non-persistent and depends on
		' each record's DvojZmenka.
		zoz = zoz.Where(Function(s) s.Smena = lpa).ToList
		Return zoz
	End Function


	''' <summary> Načíta skeny za daný pracovný deň, smenu, výrobok a pracovisko. </summary>
	Public Shared Function VratSkenyZaPracovnyDenSmenuVyrobokPracovisko(pDatum As Date, pSmena As eTypZmeny, pVyrobok As tKarta, pPracovisko As tBjPracovisko) As List(Of tBjScan)
		Dim lpc = pDatum
		Dim lpf = pSmena
		Dim lpd = pVyrobok
		Dim lpe = pPracovisko
		Dim q As New XPQuery(Of tBjScan)(lpe.Uow)

		Dim zoz = (From s In q
				   Where s.BoxCyklus Is Nothing AndAlso s.Datum >= lpc.Date.AddHours(6) AndAlso
					   s.Datum < lpc.Date.AddHours(6).AddDays(1) AndAlso
					   s.Produkt.Oid = lpd.Oid AndAlso
					   s.Pracovisko.Oid = lpe.Oid
				   Order By s.Datum).ToList
		SkenyReload(zoz)
		zoz = zoz.Where(Function(s) s.Smena = lpf).ToList
		Return zoz
	End Function


	''' <summary> Načíta skeny za daný pracovný deň a oddelenie. </summary>
	Public Shared Function VratSkenyZaPracovnyDenOddelenie(pDatum As Date, pOddelenie As tStupenPravo) As List(Of tBjScan)
		Dim lph = pDatum
		Dim lpi = pOddelenie
		Dim q As New XPQuery(Of tBjScan)(lpi.Uow)

		' Selects by the department of each scan's workplace instead of a single workplace.
		Dim zoz = (From s In q
				   Where s.BoxCyklus Is Nothing AndAlso s.Datum >= lph.Date.AddHours(6) AndAlso
					   s.Datum < lph.Date.AddHours(6).AddDays(1) AndAlso
					   s.Pracovisko.Oddelenie.Oid = lpi.Oid
				   Order By s.Datum).ToList
		SkenyReload(zoz)
		Return zoz
	End Function

#End Region

	Public Shared ReadOnly Property AktualnyPracovnyDen As DateTime
		Get
			' Hours before 06:00 still belong to the previous working day, matching the query
			' windows. For example, 04:30 returns yesterday's date.
			If Now.Hour < 6 Then
				Return Now.Date.AddDays(-1)
			Else
				Return Now.Date
			End If
		End Get
	End Property

	Public Shared ReadOnly Property VcerajsiPracovnyDen As DateTime
		Get
			Return AktualnyPracovnyDen.AddDays(-1)
		End Get
	End Property


	''' <summary> Obnoví posledných 10 objektov zoznamu (ak sa používa Reload) </summary>
	Private Shared Sub SkenyReload(pZoznam As List(Of tBjScan))
		If pZoznam Is Nothing Then Exit Sub
		If pZoznam.Count = 0 Then Exit Sub
		' All items come from one query, so the first item's unit of work serves the whole list.
		Dim uow = pZoznam(0).Uow
		' Takes at most the last 10 items, which are the newest because the lists are ordered by
		' Datum. With 25 items it skips 15; with 4 it skips none.
		Dim obnova As List(Of tBjScan) = pZoznam.Skip(Math.Max(0, pZoznam.Count - 10)).ToList
		For Each sk In obnova
			' Reload re-reads the object's stored values from the database into the session's
			' instance.
			uow.Reload(sk)
		Next
	End Sub


	Public Overrides Function ToString() As String
		Return $"Dátum: {Datum:G}, Smena: {Smena}, Trvanie: {Trvanie.TotalSeconds}, Prestoj: {Prestoj} ({PrestojMin} min)"
	End Function


	''' <summary>
	''' Date and scan type are joined without a separator.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return $"{Datum:G}{Typ}"
		End Get
	End Property


#Region "Rozdelenie na operácie pre BOX (krabicový tag) (NIE segmenty)"

	''' <summary>
	''' When set, the scan is a box event. Such records are excluded from the working-day queries
	''' and are guarded by OnSaving and OnDeleting.
	''' </summary>
	Private _BoxCyklus As tTorteVanCyklus
	Public Property BoxCyklus As tTorteVanCyklus
		Get
			Return _BoxCyklus
		End Get
		Set
			SetPropertyValue(Of tTorteVanCyklus)("BoxCyklus", _BoxCyklus, Value)
		End Set
	End Property

	Private _BoxDl As tTorteVanDl
	Public Property BoxDl As tTorteVanDl
		Get
			Return _BoxDl
		End Get
		Set
			SetPropertyValue(Of tTorteVanDl)("BoxDl", _BoxDl, Value)
		End Set
	End Property

	''' <summary>
	''' Once a record is saved with a plan and a positive quantity, a different value is rejected
	''' unless the object is loading.
	''' </summary>
	Private _BoxMnozstvo As Integer
	''' <summary> Predstavuje kladný priebežný prírastok ku plánu </summary>
	Public Property BoxMnozstvo As Integer
		Get
			Return _BoxMnozstvo
		End Get
		Set
			' Ak je množstvo "1"nebolo uložené v LoadChanges tak ho je možné zmeniť. To rieší vyhnuté scanov v hadKoliduje
			' Ak je zmena vykonávaná v procese Editácie (isLoading) tak je možná zmena množstva
			If Not Me.IsLoading AndAlso Not Me.NovyZaznam AndAlso Me.BoxPlan IsNot Nothing AndAlso _BoxMnozstvo > 0 AndAlso Value <> _BoxMnozstvo Then Throw New InvalidOperationException("Množstvo uloženého skenu nemožno zmeniť.")
			SetPropertyValue(Of Integer)("BoxMnozstvo", _BoxMnozstvo, Value)
		End Set
	End Property

	Private _BoxPracovnyDen As DateTime
	Public Property BoxPracovnyDen As DateTime
		Get
			Return _BoxPracovnyDen
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue(Of DateTime)("BoxPracovnyDen", _BoxPracovnyDen, value)
		End Set
	End Property

	Private _BoxSmena As eTypZmeny
	Public Property BoxSmena As eTypZmeny
		Get
			Return _BoxSmena
		End Get
		Set
			SetPropertyValue(Of eTypZmeny)("BoxSmena", _BoxSmena, Value)
		End Set
	End Property

	''' <summary>
	''' A reference to another scan. When present, this record's quantity counts negatively in
	''' BoxEfektivneMnozstvo.
	''' </summary>
	Private _BoxStornovany As tBjScan
	Public Property BoxStornovany As tBjScan
		Get
			Return _BoxStornovany
		End Get
		Set
			SetPropertyValue(Of tBjScan)("BoxStornovany", _BoxStornovany, Value)
		End Set
	End Property

	Private _BoxIdOperacie As String
	<Size(100)>
	Public Property BoxIdOperacie As String
		Get
			Return _BoxIdOperacie
		End Get
		Set
			SetPropertyValue(Of String)("BoxIdOperacie", _BoxIdOperacie, Value)
		End Set
	End Property

	<NonPersistent>
	Public ReadOnly Property BoxEfektivneMnozstvo As Integer
		Get
			' An ordinary scan counts as one piece. A box scan counts BoxMnozstvo, negated when
			' BoxStornovany is set, so 12 becomes -12.
			If Me.BoxCyklus Is Nothing Then Return 1 Else Return If(Me.BoxStornovany Is Nothing, Me.BoxMnozstvo, -Me.BoxMnozstvo)
		End Get
	End Property

	Private _BoxPlan As tBjPlanVyroby
	''' <summary> Dohľadanie plánu priamo v tabuľke </summary>
	Public Property BoxPlan As tBjPlanVyroby
		Get
			Return (_BoxPlan)
		End Get
		Set
			SetPropertyValue(Of tBjPlanVyroby)("BoxPlan", _BoxPlan, Value)
		End Set
	End Property

	Private _BoxBalenie As tMjPV
	''' <summary>
	''' Predstavuje výrobný príkaz, z ktorého sa vyrábal
	''' balík.
	''' Typicky minus prírastok ku plánu
	''' </summary>
	Public Property BoxBalenie As tMjPV
		Get
			Return _BoxBalenie
		End Get
		Set
			SetPropertyValue(Of tMjPV)("BoxBalenie", _BoxBalenie, Value)
		End Set
	End Property


#End Region


	''' <summary>
	''' Stored in Typ. The Description attributes supply display text.
	''' </summary>
	Public Enum eTypScan
		<Description("Nedefinovaný")> Nedefinovany
		<Description("Dobrý")> Dobry
		<Description("Chybný")> Chybny
	End Enum
End Class
