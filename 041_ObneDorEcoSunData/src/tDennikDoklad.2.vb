' Defines a persistent journal document that owns journal line items (Polozky), keeps their debit
' and credit totals, and links back to the source documents that were posted into it. Three Select
' Case maps turn each journal module into a source table, a reference member and a posting-flag
' member. ZhodPriznakZauctovania uses them to clear those links for one document, and Delete calls
' it first. ZhodPriznakZauctovaniaHromadne does the same for many documents by grouping them and
' loading sources in IN batches. AktualizujZdrojoveDoklady repoints another document's sources to
' this one. OnSaving takes the period from the first item, deletes an empty document and
' recalculates the totals.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw

<Aplikacia(eAplikaciaTyp.SDS)>
<NazovTabulky("Doklad denníka", "Doklady denníka")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Explicitny)>
Public Class tDennikDoklad
	Inherits XpoEcoSunObdobie
	Public Const STR_Davka As String = "Dávka"
	<NonPersistent>Public BolZluceny As Boolean = False
	''' <summary>
	''' Invoked by Prepocet after the totals are recomputed, and reset to Nothing by
	''' FormFunctionsRelease.
	''' </summary>
	Public FuncAktualizujUI As Func(Of Boolean) = Nothing
	<NonPersistent>Public OkamzityPrepocet As Boolean = True
	<NonPersistent>Public Shared EditForm As Type

	Private _cisloDokladu As Long
	Private _druhDokladu As tDruhUctDokladu
	Private _datum As DateTime
	Private _zauctovane As Boolean
	Private _datumZauctovania As DateTime
	Private _zauctoval As tUzivatel
	Private _Davka As Long
	Private _MaDat As Decimal
	Private _Dal As Decimal

	''' <summary>
	''' Upper bound on Oids in one IN criterion. Each group is split into batches of this size, so
	''' 2500 Oids load as 1000, 1000 and 500.
	''' </summary>
	Private Const MaxOidVDotaze As Integer = 1000


	''' <summary>
	''' Zdrojova skupina zoskupuje zdrojove doklady, ktore prisluchaju sp. dennikovemu modulu
	''' Je to preto, aby sa potom mohli rychle hromadne nacitat pomocou IN operatora
	''' </summary>
	Private Class ZdrojovaSkupina

		''' <summary>
		''' Tabulka zdrojoveho dokladu
		''' </summary>
		Public ReadOnly Tabulka As Type
		''' <summary>
		''' Member, ktery ukazuje na denníkový doklad
		''' </summary>
		Public ReadOnly ReferenciaMember As String
		''' <summary>
		''' Member, kam se ukláda zůčtovací příznak
		''' </summary>
		Public ReadOnly PriznakMember As String
		''' <summary>
		''' Pripadne oidy
		''' </summary>
		Public ReadOnly Oidy As New HashSet(Of Guid)

		''' <summary>
		''' Oidy starts empty, and the bulk routine fills it with journal document Oids. Source rows
		''' are then matched by their ReferenciaMember, not by their own Oid.
		''' </summary>
		Public Sub New(lTabulka As Type, lReferenciaMember As String, lPriznakMember As String)
			Tabulka = lTabulka
			ReferenciaMember = lReferenciaMember
			PriznakMember = lPriznakMember
		End Sub

	End Class

	''' <summary>
	''' Akualizuje nehromadne priznaky ve vsech zdrojovych dokladech
	''' </summary>
	''' <param name="uow">session</param>
	''' <param name="doklady">kolekce dennikovych dokladu</param>
	''' <param name="priebeh"></param>
	Public Shared Sub ZhodPriznakZauctovaniaHromadne(uow As UnitOfWorkSun, doklady As ICollection(Of tDennikDoklad),
	                                                 Optional priebeh As Action(Of Integer, Integer) = Nothing)
		' With no documents nothing is loaded and priebeh is never called.
		If doklady Is Nothing OrElse doklady.Count = 0 Then
			Return
		End If

		' Keyed by table plus both member names. FV and VE both map to tDokladVE but use different
		' members (DennikDokladFa/ZauctFa versus DennikDokladSkl/ZauctSkl), so they stay separate
		' groups.
		Dim slovnikSkupin As New Dictionary(Of String, ZdrojovaSkupina)

		' Rozpadnu dennikové doklady do skupin dle typu dennikoveho modulu
		For Each dendok In doklady
			' Moduly queries each document's items, so this costs one item query per document
			' before any source rows are loaded.
			For Each modul In ModulyNaZhodenie(dendok)

				Dim tabulka As Type = ZdrojovaTabulka(modul)
				' Modules with no source table in ZdrojovaTabulka contribute nothing.
				If tabulka Is Nothing Then
					Continue For
				End If
				Dim referenciaMember As String = dendok.ZdrojovaReferenciaMember(modul)
				Dim priznakMember As String = dendok.ZdrojovyPriznakMember(modul)
				Dim klic As String = $"{tabulka.FullName}|{referenciaMember}|{priznakMember}"
				Dim skupina As ZdrojovaSkupina = Nothing
				If Not slovnikSkupin.TryGetValue(klic, skupina) Then
					skupina = New ZdrojovaSkupina(tabulka, referenciaMember, priznakMember)
					slovnikSkupin.Add(klic, skupina)
				End If
				' The HashSet removes repeats. UhrFV and UhrFD map to the same
				' tSaldoPol/DennikDokladOid/ZauctUhr key, and ModulyNaZhodenie can list UhrFV
				' twice, yet each document Oid is queried once per group.
				skupina.Oidy.Add(dendok.Oid)
			Next
		Next
		' Tuple: skupina a List of OID
		Dim davky As New List(Of Tuple(Of ZdrojovaSkupina, List(Of Guid)))
		For Each skupina In slovnikSkupin.Values
			' The set is copied to a list so GetRange can slice it. Batches never mix groups,
			' because each batch has one table and one reference member.
			Dim VseObidy As List(Of Guid) = skupina.Oidy.ToList
			Dim i As Integer = 0
			Dim pocet As Integer
			While i < VseObidy.Count
				pocet = Math.Min(MaxOidVDotaze, VseObidy.Count - i)
				Dim davka As List(Of Guid) = VseObidy.GetRange(i, pocet)
				davky.Add(Tuple.Create(skupina, davka))
				i += pocet
			End While
		Next

		' Nacitam zdrojove doklady po davkach
		For i As Integer = 0 To davky.Count - 1
			Dim skupina As ZdrojovaSkupina = davky(i).Item1
			' Reports the 1-based batch number and the batch count before each batch loads. With 3
			' batches the calls are (1,3), (2,3) and (3,3).
			If priebeh IsNot Nothing Then priebeh(i + 1, davky.Count)
			' The collection is disposed after each batch. The cleared values stay on the objects
			' in uow, and nothing here commits it.
			Using nacitanie As New XPCollectionSun(uow, skupina.Tabulka, New InOperator(skupina.ReferenciaMember, davky(i).Item2))
				For Each zdroj As XPObjectObneDor In nacitanie
					' Zonulujeme priznak a referenciu na dennikovy doklad
					ZhodPriznakNaZdrojovomDoklade(zdroj, skupina.ReferenciaMember, skupina.PriznakMember)
				Next
			End Using
		Next
	End Sub

	''' <summary>
	''' Ziska kolekciu dennikovych modulov na zhodenie z dennikoveho dokladu
	''' </summary>
	''' <param name="dendok">dennikovy doklad</param>
	Private Shared Function ModulyNaZhodenie(dendok As tDennikDoklad) As List(Of eDennikModul)
		' Expands the document's modules with the paired payment module. {FV} becomes {FV, UhrFV}
		' and {UhrFV} becomes {UhrFV, UhrFD}. Nedefinované and ZlozeneZapisy add nothing, and
		' repeats are allowed.
		Dim vysledek As New List(Of eDennikModul)
		For Each modul In dendok.Moduly
			Select Case modul
				Case eDennikModul.Nedefinované, eDennikModul.ZlozeneZapisy
					' Nedělá nic
				Case Else
					vysledek.Add(modul)
					If modul = eDennikModul.FV Or modul = eDennikModul.UhrFD Then vysledek.Add(eDennikModul.UhrFV)
					If modul = eDennikModul.FD Or modul = eDennikModul.UhrFV Then vysledek.Add(eDennikModul.UhrFD)
			End Select
		Next
		Return vysledek
	End Function


	''' <summary>
	''' Zhodí příznak zaúčtování na zdrojových dokladech podle hodnot jednotlivých polí příznaků v jednotlivých položkách deníkového dokladu
	''' </summary>
	Public Sub ZhodPriznakZauctovania()
		' Unlike the bulk routine, this runs one source query per module for this document only.
		For Each Modul In ModulyNaZhodenie(Me)
			ZhodPriznakZauctovania(Modul)
		Next
	End Sub

	''' <summary>
	''' Zhodí příznak zaúčtování na zdrojových dokladech podle hodnot jednotlivých polí příznaků v jednotlivých položkách deníkového dokladu
	''' podle konkrétního modulu
	''' </summary>
	Private Sub ZhodPriznakZauctovania(Modul As eDennikModul)
		' Nothing means the module has no source table, so there is nothing to clear.
		Dim Doklady As XPCollectionSun = ZdrojoveDoklady(Modul)
		If Doklady Is Nothing Then Exit Sub
		Dim ZdrojovaReferenciaMember As String = Me.ZdrojovaReferenciaMember(Modul)
		Dim PriznakMember As String = Me.ZdrojovyPriznakMember(Modul)
		For Each doklad As XPObjectObneDor In Doklady
			ZhodPriznakNaZdrojovomDoklade(doklad, ZdrojovaReferenciaMember, PriznakMember)
		Next
	End Sub

	''' <summary>
	''' Unlinks one source document. It clears the reference and sets the flag to False. For a
	''' tDokladVE whose type code is "202-00" or "204-00" it also clears ZauctUhr on every payment
	''' not made in cash. Finally it sets AplikacnaLogikaVypnuta on the document.
	''' </summary>
	Private Shared Sub ZhodPriznakNaZdrojovomDoklade(doklad As XPObjectObneDor, referenciaMember As String, priznakMember As String)
		' Zaúčtování se projeví smazáním vazby na deníkový doklad
		' a příslušný příznak musí mít Nothing/false
		doklad.SetMemberValue(referenciaMember, Nothing)
		doklad.SetMemberValue(priznakMember, False)
		If TypeOf doklad Is tDokladVE Then
			Dim DokladVE As tDokladVE = CType(doklad, tDokladVE)
			If (DokladVE IsNot Nothing AndAlso DokladVE.Typ?.Kod = "202-00") Or DokladVE.Typ?.Kod = "204-00" Then
				For Each Uhrada In DokladVE.Uhrady
					' Cash payments keep their own flag.
					If Uhrada.DruhPlatidla <> eDruhPlatidla.Hotovost Then
						Uhrada.ZauctUhr = False
					End If
				Next
			End If

		End If


		doklad.AplikacnaLogikaVypnuta = True
	End Sub

	'----------------------------------------------


	Public Function Moduly() As List(Of eDennikModul)
		' Returns each distinct item Modul once, in the order Group By yields them. An empty
		' document gives an empty list.
		Dim kolekce As New List(Of eDennikModul)

		Using kolekcedennikov As New XPCollection(Of tDennik)(Polozky)
			Dim z = From a In kolekcedennikov
			        Group By modul = a.Modul Into Group
			        Select modul
			kolekce.AddRange(z)
		End Using

		Return kolekce
	End Function

	''' <summary>
	''' Name of the source member holding the posted flag. Modules not listed, such as Nedefinované
	''' or ZlozeneZapisy, return an empty string.
	''' </summary>
	Public Function ZdrojovyPriznakMember(Modul As eDennikModul) As String
		Dim vysledek As String = String.Empty
		Select Case Modul
			Case eDennikModul.FV, eDennikModul.FD, eDennikModul.PDFV, eDennikModul.PDFD
				vysledek = "ZauctFa"
			Case eDennikModul.VE, eDennikModul.PE, eDennikModul.VI, eDennikModul.PI
				vysledek = "ZauctSkl"
			Case eDennikModul.UhrFV, eDennikModul.UhrFD, eDennikModul.UhrPFV, eDennikModul.UhrPFD
				vysledek = "ZauctUhr"
			Case eDennikModul.Pokladňa, eDennikModul.Banka, eDennikModul.PohybyMajetok, eDennikModul.OdpisyMajetok
				vysledek = "Zauct"
			Case eDennikModul.KK
				vysledek = "ZauctKK"
			Case eDennikModul.OP
				vysledek = "Zauctovane"
		End Select

		Return vysledek
	End Function
	''' <summary>
	''' Name of the source member pointing back to the journal document. Modules that map to
	''' DennikDokladOid store a raw Oid, and the others store the object itself;
	''' AktualizujZdrojoveDoklady writes each kind accordingly.
	''' </summary>
	Public Function ZdrojovaReferenciaMember(Modul As eDennikModul) As String
		Dim vysledek As String = String.Empty
		Select Case Modul
			Case eDennikModul.FV, eDennikModul.FD, eDennikModul.PDFV, eDennikModul.PDFD
				vysledek = "DennikDokladFa"
			Case eDennikModul.VE, eDennikModul.PE, eDennikModul.VI, eDennikModul.PI
				vysledek = "DennikDokladSkl"
			Case eDennikModul.PohybyMajetok, eDennikModul.OdpisyMajetok, eDennikModul.UhrFV, eDennikModul.UhrFD, eDennikModul.UhrPFV, eDennikModul.UhrPFD, eDennikModul.KK
				vysledek = "DennikDokladOid"
			Case eDennikModul.Pokladňa, eDennikModul.Banka
				vysledek = "DennikDoklad"
			Case eDennikModul.OP
				vysledek = "DennikDokladOid"
		End Select

		Return vysledek
	End Function

	''' <summary>
	''' FV/VE share tDokladVE and FD/PE share tDokladPE, and they differ only by the member names
	''' above. Unlisted modules return Nothing, which every caller treats as "skip".
	''' </summary>
	Public Shared Function ZdrojovaTabulka(Modul As eDennikModul) As Type
		Dim vysledok As Type = Nothing

		Select Case Modul
			Case eDennikModul.FV
				vysledok = GetType(tDokladVE)
			Case eDennikModul.FD
				vysledok = GetType(tDokladPE)
			Case eDennikModul.PDFV
				vysledok = GetType(tDokladPDFV)
			Case eDennikModul.PDFD
				vysledok = GetType(tDokladPDFD)
			Case eDennikModul.VE
				vysledok = GetType(tDokladVE)
			Case eDennikModul.PE
				vysledok = GetType(tDokladPE)
			Case eDennikModul.VI
				vysledok = GetType(tDokladVI)
			Case eDennikModul.PI
				vysledok = GetType(tDokladPI)
			Case eDennikModul.UhrFV, eDennikModul.UhrFD, eDennikModul.UhrPFD, eDennikModul.UhrPFV
				vysledok = GetType(tSaldoPol)
			Case eDennikModul.Pokladňa
				vysledok = GetType(tPokladnicnyDoklad)
			Case eDennikModul.Banka
				vysledok = GetType(tBankovyDoklad)
			Case eDennikModul.PohybyMajetok
				vysledok = GetType(tPohybMajetok)
			Case eDennikModul.OdpisyMajetok
				vysledok = GetType(tOdpisMesacnyMajetok)
			Case eDennikModul.KK
				vysledok = GetType(tDph)
			Case eDennikModul.OP
				vysledok = GetType(tOpravnaPolozkaSaldo)
		End Select
		Return vysledok
	End Function
	''' <summary>
	''' Loads the source documents of one module that currently reference this document.
	''' </summary>
	Public Function ZdrojoveDoklady(Modul As eDennikModul) As XPCollectionSun
		Dim tabulka As Type = ZdrojovaTabulka(Modul)
		If tabulka Is Nothing Then
			Return Nothing
		Else
			Return DajZdrojoveDoklady(tabulka, ZdrojovaReferenciaMember(Modul), ZdrojovyPriznakMember(Modul))
		End If
	End Function


	Private Function DajZdrojoveDoklady(tabulka As Type, dennikDoklad As String, priznak As String, Optional crit As CriteriaOperator = Nothing) As XPCollectionSun
		' The Oid is passed as a query parameter, so the reference member is compared to this
		' document's Oid whether it is an object reference or a raw Oid column.
		Dim kriteria As CriteriaOperator = CriteriaOperator.Parse($"{dennikDoklad}=?", Me.Oid)
		Return New XPCollectionSun(Uow, tabulka, CriteriaOperator.And({kriteria, crit}))
	End Function

	''' <summary>
	''' The modules come from this document's items, while the source documents are looked up by
	''' their reference to stary.
	''' </summary>
	Public Sub AktualizujZdrojoveDoklady(stary As tDennikDoklad)

		For Each Modul In Moduly()
			AktualizujZdrojoveDoklady(stary, Modul)
		Next

	End Sub
	Public Sub AktualizujZdrojoveDoklady(stary As tDennikDoklad, Modul As eDennikModul)
		' These modules have no source table, so there is nothing to repoint.
		If Modul = eDennikModul.Nedefinované Or Modul = eDennikModul.ZlozeneZapisy Then Exit Sub
		Dim Doklady As XPCollectionSun = stary.ZdrojoveDoklady(Modul)
		If Doklady Is Nothing Then Exit Sub
		Using khDoklady As New XPCollectionSun(Doklady)
			For Each doklad As XPObjectObneDor In khDoklady
				' This list is exactly the set of modules whose reference member is
				' DennikDokladOid, so they get Me.Oid. The rest get the object Me.
				If Modul = eDennikModul.UhrFV Or Modul = eDennikModul.UhrFD Or Modul = eDennikModul.UhrPFV Or Modul = eDennikModul.UhrPFD Or Modul = eDennikModul.PohybyMajetok Or Modul = eDennikModul.OdpisyMajetok Or Modul = eDennikModul.KK Or Modul = eDennikModul.OP Then
					doklad.SetMemberValue(ZdrojovaReferenciaMember(Modul), Me.Oid)
				Else
					doklad.SetMemberValue(ZdrojovaReferenciaMember(Modul), Me)
				End If
			Next
		End Using
	End Sub

	'----------------------------------------------

	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
		' The validator is registered globally and then attached to this instance.
		Dim vld1 As ValidatorBase = ValidatorGlobal.PridajValidator(New tDennikDokladValidator())
		InitValidator(vld1)

		InitDruhDokladuCislo(NameOf(DruhDokladu), NameOf(CisloDokladu), NameOf(Datum))
	End Sub

	''' <summary>
	''' Aggregated: the tDennik items belong to this document and are deleted along with it.
	''' </summary>
	<Aggregated(), Association("dennik-doklad", GetType(tDennik))>
	Public ReadOnly Property Polozky As XPCollectionSun
		Get
			Return CType(GetCollection(NameOf(Polozky)), XPCollectionSun)
		End Get
	End Property


	<DXDisplayName(GetType(tDennikDoklad), "EcoSunDataRes", NameOf(CisloDokladu), "Číslo dokladu")>
	<Indexed()>
	<FilterLookup>
	Public Property CisloDokladu As Long
		Get
			Return _cisloDokladu
		End Get
		Set(value As Long)
			SetPropertyValue(Of Long)(NameOf(CisloDokladu), _cisloDokladu, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDennikDoklad), "EcoSunDataRes", NameOf(DruhDokladu), "Druh dokladu")>
	<Indexed()>
	<Persistent(NameOf(DruhDokladu))>
	Public Property DruhDokladu As tDruhUctDokladu
		Get
			Return _druhDokladu
		End Get
		Set(value As tDruhUctDokladu)
			SetPropertyValue(Of tDruhUctDokladu)(NameOf(DruhDokladu), _druhDokladu, value)
		End Set
	End Property

	Public Property Datum As DateTime
		Get
			Return _datum
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)(NameOf(Datum), _datum, value)
		End Set
	End Property

	<Indexed()>
	Public Property Zauctovane As Boolean
		Get
			Return _zauctovane
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(Zauctovane), _zauctovane, value)
		End Set
	End Property

	Public Property DatumZauctovania As DateTime
		Get
			Return _datumZauctovania
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)(NameOf(DatumZauctovania), _datumZauctovania, value)
		End Set
	End Property

	Public Property Zauctoval As tUzivatel
		Get
			Return _zauctoval
		End Get
		Set(value As tUzivatel)
			SetPropertyValue(Of tUzivatel)(NameOf(Zauctoval), _zauctoval, value)
		End Set
	End Property

	Public Property Davka As Long
		Get
			Return _Davka
		End Get
		Set(value As Long)
			SetPropertyValue(Of Long)(NameOf(Davka), _Davka, value)
		End Set
	End Property

	Public Property MaDat As Decimal
		Get
			Return _MaDat
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(MaDat), _MaDat, value)
		End Set
	End Property

	Public Property Dal As Decimal
		Get
			Return _Dal
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(Dal), _Dal, value)
		End Set
	End Property

	''' <summary>
	''' Computed as MaDat minus Dal, both in queries and in memory. MaDat 150 and Dal 100 give 50,
	''' and equal totals give 0.
	''' </summary>
	<PersistentAlias("MaDat-Dal")>
	<DXDisplayName(GetType(tDennikDoklad), "EcoSunDataRes", NameOf(Rozdiel), "Rozdiel")>
	Public ReadOnly Property Rozdiel As Decimal
		Get
			Return CDec(EvaluateAlias(NameOf(Rozdiel)))
		End Get
	End Property

	<Aggregated()>
	<Association("DennikDoklad-DphPolozka", GetType(tDph))>
	Public Overridable ReadOnly Property DphPolozky As XPCollectionSun
		Get
			Return CType(GetCollection(NameOf(DphPolozky)), XPCollectionSun)
		End Get
	End Property

	<NonPersistent>
	Public Property AktualnaPolozka As tDennik

	Public Overrides ReadOnly Property LogString As String
		Get
			' A missing DruhDokladu leaves the type part empty instead of failing.
			Return $"{DruhDokladu?.Druh} {CisloDokladu.ToString} Obd: {ObdobieMesiac.ToString}"
		End Get
	End Property

	Public Overrides Sub NastavDatumPreMaxCislo(ByRef obdobie As Integer)
		' A document with no date reports period -1. Otherwise it reports its month period.
		If Datum = Nothing Then
			obdobie = -1
		Else
			obdobie = Me.ObdobieMesiac
		End If
	End Sub

	Public Overrides Sub Prepocet()
		' Skips exactly one recalculation after an edit-form save, then clears the flag so the
		' next call recalculates.
		If BolPrepocetZEditFormSave Then
			BolPrepocetZEditFormSave = False
			Exit Sub
		End If
		Sumcen()
		If FuncAktualizujUI IsNot Nothing Then
			FuncAktualizujUI.Invoke()
		End If
	End Sub

	''' <summary>
	''' Rebuilds both totals from zero. Items of 100/0 and 0/100 give MaDat 100 and Dal 100.
	''' </summary>
	Public Sub Sumcen()
		MaDat = 0
		Dal = 0
		For Each Polozka As tDennikBase In Polozky
			MaDat += Polozka.MaDat
			Dal += Polozka.Dal
		Next
	End Sub

	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Public ReadOnly Property PrvaPolozka As tDennik
		Get
			' Uses the collection's current order and returns Nothing when there are no items.
			If Polozky.Count > 0 Then
				Return CType(Polozky(0), tDennik)
			End If
			Return Nothing
		End Get
	End Property

	Protected Overrides Sub OnSaving()
		If AplikacnaLogikaVypnuta Then
			' Musím zavolat base.OnSaving!
			MyBase.OnSaving()
			Return
		End If
		' The period is taken from the first item before the base save checks it against the month locks.
		If Not IsDeleted Then ObdobieMesiac = If(PrvaPolozka IsNot Nothing, PrvaPolozka.ObdobieMesiac, 0)
		MyBase.OnSaving()
		If Not IsDeleted Then
			' vlastní programový kód deníkového dokladu
			' A document left without items deletes itself on save, and this also clears its
			' source flags.
			If Polozky.Count = 0 Then
				Delete()
			End If
		End If
		' Also runs after Delete, so the totals are recomputed even for a document that is being
		' removed.
		Prepocet()

	End Sub

	Protected Overrides Sub OnDeleting()
		MyBase.OnDeleting()

	End Sub

	Public Overrides Sub [Delete]()
		' Source flags are cleared before the base delete, while the source documents can still be
		' found by their reference to this Oid.
		ZhodPriznakZauctovania()
		MyBase.[Delete]()
	End Sub

	Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
		MyBase.OnChanged(propertyName, oldValue, newValue)
		If AplikacnaLogikaVypnuta Then
			Return
		End If
	End Sub

	Private Sub tDennikDoklad_ZmenaZretazenejKolekcie(sender As Object, e As XPCollectionChangedEventArgs) Handles Me.ZmenaZretazenejKolekcie
		If AplikacnaLogikaVypnuta Then
			Return
		End If
		Dim typ As Type = e.ChangedObject.GetType
		' The handler runs only when a tDennik item has just been added. It numbers the new item
		' one above the highest existing number, so items 1, 2 and 3 lead to 4.
		If e.ChangedObject.GetType Is GetType(tDennik) And e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
			Dim vsetkyPolozky As New XPCollection(Of tDennik)(Polozky)
			Dim m As Integer = If(Polozky.Count = 0, 0, vsetkyPolozky.Max(Function(x) x.Polozka))
			CType(e.ChangedObject, tDennik).Polozka = m + 1
			' An undated new item copies Datum, Organizacia and VS from the item just before it
			' (Count - 2), which treats the new item as the last one. The first item gets no
			' defaults.
			If CType(e.ChangedObject, tDennik).Datum = Nothing Then
				If Polozky.Count > 1 Then
					CType(e.ChangedObject, tDennik).Datum = CType(Polozky(Polozky.Count - 2), tDennik).Datum
					CType(e.ChangedObject, tDennik).Organizacia = CType(Polozky(Polozky.Count - 2), tDennik).Organizacia
					CType(e.ChangedObject, tDennik).VS = CType(Polozky(Polozky.Count - 2), tDennik).VS
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Resets only this document's posting state. Source documents and their flags are left
	''' unchanged.
	''' </summary>
	Public Sub ZrusZauctovanie()
		Zauctovane = False
		Zauctoval = Nothing
		DatumZauctovania = Nothing
	End Sub

	''' <summary>
	''' New numbers 1..n follow the collection's current order, including any sorting. They are
	''' stored in PolozkaNova first and copied into Polozka only after Sorting is cleared.
	''' </summary>
	Public Sub PrecislujPolozky()
		Dim polozka As tDennik = Nothing
		For i As Integer = 1 To Polozky.Count
			polozka = CType(Polozky(i - 1), tDennik)
			polozka.PolozkaNova = i
		Next
		Polozky.Sorting = Nothing
		For Each p As tDennik In Polozky
			p.Polozka = p.PolozkaNova
		Next
	End Sub

	Public Overrides Sub FormFunctionsRelease()
		MyBase.FormFunctionsRelease()
		' After release, Prepocet stops calling back into the form.
		FuncAktualizujUI = Nothing
	End Sub


	Public Overrides Function Kopia() As XPObjectObneDor
		Dim kopeDok As tDennikDoklad = CType(MyBase.Kopia, tDennikDoklad)
		' The copy gets a fresh number for its document type instead of the source's number.
		kopeDok.NastavNoveCislo(kopeDok.DruhDokladu)
		Return kopeDok
	End Function
End Class
