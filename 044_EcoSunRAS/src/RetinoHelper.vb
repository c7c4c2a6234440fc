' Imports Retino credit notes into the accounting data through XPO units of work, either as an
' order-type credit document or as an invoice credit note tied to an original invoice looked up by
' number. Both paths resolve or create the customer organization, turn each credit line into a
' document item with a negative quantity, recalculate and commit only after every step has
' succeeded. Stock card and warehouse are chosen by matching the line against the original
' invoice's items where one exists. Outcomes go into a Tuple of OrderWriteResult and ErrorResult
' that NastavVrat fills, optionally also writing a web-shop event that holds the payload as JSON.
' The data environment and application data load lazily from the id given to the constructor.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class RetinoHelper
	Inherits DokladHelper

	''' <summary>
	''' Only the id is stored here; dp turns it into the data environment on first use.
	''' </summary>
	Private DpId As String
	Public Sub New(id As String)
		DpId = id
	End Sub

	''' <summary>
	''' Maps the customer country text to a credit document type code; neurčené makes
	''' UlozDobropisFakturu stop with an error.
	''' </summary>
	Private Enum eRetinoKrajina
		neurčené = 0
		CZ
		SK
	End Enum

	Private _dp As DatoveProstredie
	''' <summary>
	''' Cached after the first read, so ApiHelper is asked only once per helper instance.
	''' </summary>
	Public ReadOnly Property dp As DatoveProstredie
		Get
			If _dp Is Nothing Then _dp = ApiHelper.DatoveProstredie(DpId)
			Return _dp
		End Get
	End Property

	Private _aplikaciaData As AplikaciaDataEcosun
	''' <summary>
	''' Reads dp, so its first access also loads the data environment.
	''' </summary>
	Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
		Get
			If _aplikaciaData Is Nothing Then _aplikaciaData = dp.GetAplikaciaData()
			Return _aplikaciaData
		End Get
	End Property

	''' <summary>
	''' Prefixes the message with the order id, so order "1234" with "chýba odberateľ" gives "1234 -
	''' chýba odberateľ". jeError picks Unexpected or OK. Error callers pass Nothing for the Guid,
	''' which in VB is Guid.Empty. The tuple's items are objects, so their fields are changed in
	''' place.
	''' </summary>
	Private Sub NastavVrat(ByRef vrat As Tuple(Of OrderWriteResult, ErrorResult), c As Retino, dokladOid As Guid, jeError As Boolean, sprava As String, spravUdalost As Boolean)
		sprava = $"{c.credit_note.order_id} - {sprava}"
		vrat.Item1.OasisOrderId = dokladOid
		vrat.Item2.ErrorCode = If(jeError, eErrorCode.Unexpected, eErrorCode.OK)
		vrat.Item2.ErrorMessage = sprava
		If spravUdalost Then SpravWebObchodUdalost(sprava, c, jeError)
	End Sub

	''' <summary>
	''' Runs in its own unit of work, apart from the caller's. Wrapper_Start and Wrapper_Koniec
	''' bracket the event. The description is cut to the column's maximum size, and the whole
	''' payload goes into the note as JSON. Only errors set the type to Chyba.
	''' </summary>
	Private Sub SpravWebObchodUdalost(sprava As String, c As Retino, jeError As Boolean)
		Using uow As New UnitOfWorkEcoSun(AplikaciaData)
			Dim wou = tWebObchodUdalost.Wrapper_Start(AplikaciaData, dp.WebObchod)

			sprava = Left(sprava, AplikaciaData.GetMaxPropertySize(GetType(tWebObchodUdalost), NameOf(wou.Popis), True))
			wou.Popis = sprava

			wou.PoznamkaText = FormatJson(c)

			If jeError Then wou.Typ = tWebObchodUdalost.eTypUdalosti.Chyba

			tWebObchodUdalost.Wrapper_Koniec(wou)
		End Using
	End Sub

	''' <summary>
	''' Creates a credit order unless one with VS_OBJ equal to order_id already exists, in which
	''' case it returns OrderExists with that Oid. A soft-deleted match counts as absent. Changes
	''' are committed only when items were added; otherwise the unit of work is disposed uncommitted
	''' and the new document is discarded.
	''' </summary>
	Public Function UlozDobropisObjednavku(c As Retino) As Tuple(Of OrderWriteResult, ErrorResult)
		Dim objHelper As New OrderHelper(DpId)

		Dim err As New ErrorResult
		Dim generovaneVysledky As New OrderWriteResult
		Dim vrat As New Tuple(Of OrderWriteResult, ErrorResult)(generovaneVysledky, err)
		Dim spracujPoloziku As Boolean = True
		Dim existujeZanechaneRezervacie As Boolean = False

		Using uow As New UnitOfWorkEcoSun(AplikaciaData)

			Dim dobropis As tDokladODPFV = Nothing

			' With an empty order_id no lookup happens, so a new document is always created.
			If Not c.credit_note.order_id.IsEmpty() Then dobropis = uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse("VS_OBJ = ?", c.credit_note.order_id))
			If dobropis?.IsDeleted Then
				dobropis = Nothing
				existujeZanechaneRezervacie = True
			End If

			If dobropis Is Nothing Then

				dobropis = New tDokladODPFV(uow)
				dobropis.Oid = Guid.NewGuid()
				vrat.Item1.OasisOrderId = dobropis.Oid
				dobropis.Dobropis = True
				dobropis.VS_OBJ = c.credit_note.variable_symbol
				Dim typ As tDokladTyp = Nothing
				If typ Is Nothing Then typ = objHelper.DajTypDokladu(uow, dp.WebObchod.ObjImpTypDokladu)
				' Values read after this point come from the object returned by the normalization.
				c = OrderHelper.KonvertujObjektNaKorektneRetazne(dp, c)
				dobropis.Typ = typ
				dobropis.StavOBJ = tDokladOPF.eStavObjednavky.Expedovana
				dobropis.Zdroj = eZdrojOBJD.Eshop
				dobropis.OBJ = True
				dobropis.Datum = c.created_at
				If c.credit_note.currency.IsNotEmpty() OrElse (c.credit_note.currency IsNot Nothing AndAlso c.credit_note.currency <> AplikaciaData.Nastavenia.Global.DomacaMena?.KodMeny) Then
					NastavKurz(c.credit_note.currency, dobropis)
				End If

				' The variable symbol on the document mirrors VS_OBJ, which is taken from
				' variable_symbol.
				dobropis.VS = dobropis.VS_OBJ

				If Not PridajOdberatela(c, dobropis, vrat) Then spracujPoloziku = False

				dobropis.FormaUhrady = eFormaUhrady.DOB

				' No original document is passed, so there are no original items to match and the
				' warehouse lookup falls back to "00".
				If Not PridajPolozky(c, dobropis, Nothing, vrat, False) Then spracujPoloziku = False

				If spracujPoloziku Then
					' Recalculates the document totals from the items before they are persisted.
					dobropis.Prepocet()
					If spracujPoloziku Then uow.CommitChanges()
				End If
			Else
				'Already exists logic
				vrat.Item1.OasisOrderId = dobropis.Oid
				vrat.Item2.ErrorCode = eErrorCode.OrderExists
				vrat.Item2.ErrorMessage = $"Objednávka {c.credit_note.order_id}, Oid={dobropis.Oid.ToString()} nebola zapísaná, pretože už existuje"
			End If
		End Using
		Return vrat

	End Function

	''' <summary>
	''' order_id must parse as the long number of the original invoice. The current year's database
	''' is searched first, then earlier fiscal years. Every failure returns through NastavVrat
	''' before CommitChanges, so nothing is saved; success commits and logs the event.
	''' </summary>
	Public Function UlozDobropisFakturu(c As Retino) As Tuple(Of OrderWriteResult, ErrorResult)
		Dim vyslGenerovaneAOdpoved = New Tuple(Of OrderWriteResult, ErrorResult)(New OrderWriteResult, New ErrorResult)
		Dim errCiastka As String = String.Empty
		Using uow As New UnitOfWorkEcoSun(AplikaciaData)
			Dim invNumber As Long
			Dim povodnyDoklad As tDokladVE = Nothing
			Dim existujuciDobropis As tDokladVE = Nothing
			Dim dobropisDok As tDokladVE = Nothing
			If Not Long.TryParse(c.credit_note.order_id, invNumber) Then
				NastavVrat(vyslGenerovaneAOdpoved, c, Nothing, True, $"nepodarilo sa konvertovať credit_note.order_id s hodnotou {c.credit_note.order_id} na číslo typu long", True)
				Return vyslGenerovaneAOdpoved
			End If
			Dim povodnyAkUzRokUzavrety As Boolean = False
			' Kept as a function so the same query can run against each year's unit of work.
			Dim spisOID As Func(Of UnitOfWorkSun, tDokladVE) = Function(lUow As UnitOfWorkSun) (From x As tDokladVE In New XPQuery(Of tDokladVE)(lUow) Where x.CisloFa = invNumber).FirstOrDefault
			povodnyDoklad = spisOID(uow)
			If povodnyDoklad Is Nothing Then
				' Only years that start before the current year are tried, nearest first; a hit
				' there sets povodnyAkUzRokUzavrety for the storno helper.
				For Each rok As Integer In (From r As tUctovnyRok In New XPQuery(Of tUctovnyRok)(uow) Where r.Zaciatok.Year < uow.AplikaciaDataEcoSun.RokAkoInt() Order By r.Zaciatok Descending Select r.Zaciatok.Year)
					Dim rokUow As UnitOfWorkSun = uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.VytvorUOWPodlaRoka(uow.AplikaciaDataEcoSun, rok.ToString, eAplikaciaTyp.EcoSun, "1")
					' A year whose unit of work cannot be created is skipped rather than failing
					' the import.
					If rokUow Is Nothing Then Continue For
					povodnyDoklad = spisOID(rokUow)
					If povodnyDoklad IsNot Nothing Then
						povodnyAkUzRokUzavrety = True
						Exit For
					End If
				Next
			End If
			' An earlier credit note is recognized by CisloPovodnejFA equal to the raw order_id
			' together with the Dobropis flag; its existence turns this import into a partial
			' credit.
			existujuciDobropis = (From x As tDokladVE In New XPQuery(Of tDokladVE)(uow) Where x.CisloPovodnejFA = c.credit_note.order_id AndAlso x.Dobropis).FirstOrDefault

			Dim exituuje As Boolean = existujuciDobropis IsNot Nothing

			If povodnyDoklad Is Nothing Then
				NastavVrat(vyslGenerovaneAOdpoved, c, Nothing, True, $"dobropisovaný doklad neexistuje", True)
				Return vyslGenerovaneAOdpoved
			End If
			' Normalization happens after the lookups, which therefore used the raw order_id.
			c = OrderHelper.KonvertujObjektNaKorektneRetazne(dp, c)

			dobropisDok = New tDokladVE(uow)
			dobropisDok.Oid = Guid.NewGuid
			' For a repeat credit the properties are copied from the original. Otherwise the
			' storno helper prepares the document here with the flag True and is called again with
			' False after the items are added.
			If exituuje Then
				dobropisDok.ImportPropertyFrom(povodnyDoklad)
				dobropisDok.Dobropis = True
			Else
				dobropisDok.PriradDokladNaStorno_SpravZDokladuDobropis(dobropisDok, GetType(tDokladVE), povodnyDoklad.Oid, povodnyAkUzRokUzavrety, If(povodnyAkUzRokUzavrety, povodnyDoklad, Nothing), True, False)
			End If
			Dim krajina As eRetinoKrajina
			' Only the exact texts "CZ" and "SK" are recognized; anything else is rejected below.
			Select Case c.credit_note.customer.country
				Case eRetinoKrajina.CZ.ToString : krajina = eRetinoKrajina.CZ
				Case eRetinoKrajina.SK.ToString : krajina = eRetinoKrajina.SK
				Case Else : krajina = eRetinoKrajina.neurčené
			End Select
			If krajina = eRetinoKrajina.neurčené Then
				NastavVrat(vyslGenerovaneAOdpoved, c, Nothing, True, $"nerozpoznaná krajina zákazníka ""{c.credit_note.customer.country}"" - spracovávané len SK a CZ", True)
				Return vyslGenerovaneAOdpoved
			End If
			If Not PridajOdberatela(c, dobropisDok, vyslGenerovaneAOdpoved, povodnyDoklad) Then
				NastavVrat(vyslGenerovaneAOdpoved, c, Nothing, True, $"chýba odberateľ", True)
				Return vyslGenerovaneAOdpoved
			End If
			' Once here krajina is CZ or SK, so the placeholder is always replaced.
			Dim dokladKod As String = "-1"
			Select Case krajina
				Case eRetinoKrajina.CZ
					dokladKod = "219-RCZ"
				Case eRetinoKrajina.SK
					dokladKod = "200-R"
			End Select
			dobropisDok.Typ = (From dt As tDokladTyp In New XPQuery(Of tDokladTyp)(uow) Where dt.Kod = dokladKod).FirstOrDefault
			If dobropisDok.Typ Is Nothing Then
				NastavVrat(vyslGenerovaneAOdpoved, c, Nothing, True, $"nenájdený typ dokladu ""{dokladKod}"" na priradenie ku tvorenému dobropisu", True)
				Return vyslGenerovaneAOdpoved
			End If

			' Only CZ credit notes get an exchange rate from the line currency; SK ones skip this
			' call.
			If krajina <> eRetinoKrajina.SK Then NastavKurz(c.credit_note.currency, dobropisDok)
			dobropisDok.Zdroj = eZdrojOBJD.Eshop
			dobropisDok.FormaUhrady = eFormaUhrady.Iná
			dobropisDok.CisloExternejOBJ = c.credit_note.order_id
			' Order "1001" with variable symbol "5001" gives "1001+5001"; equal values leave just
			' "1001".
			If c.credit_note.variable_symbol <> dobropisDok.CisloExternejOBJ Then dobropisDok.CisloExternejOBJ &= "+" & c.credit_note.variable_symbol

			' The failing item has already recorded its error through NastavVrat.
			If Not PridajPolozky(c, dobropisDok, povodnyDoklad, vyslGenerovaneAOdpoved, exituuje) Then Return vyslGenerovaneAOdpoved

			' Second storno call, after the items (including shipping or coupon copied from the
			' original) are in place.
			If Not exituuje Then dobropisDok.PriradDokladNaStorno_SpravZDokladuDobropis(dobropisDok, GetType(tDokladVE), povodnyDoklad.Oid, povodnyAkUzRokUzavrety, If(povodnyAkUzRokUzavrety, povodnyDoklad, Nothing), False, False)

			dobropisDok.Prepocet()

			' The validation message is returned as the error text and logged.
			If Not dobropisDok.Validacia() Then
				NastavVrat(vyslGenerovaneAOdpoved, c, Nothing, True, dobropisDok.ValidacnaSprava, True)
				Return vyslGenerovaneAOdpoved
			End If

			uow.CommitChanges()
			NastavVrat(vyslGenerovaneAOdpoved, c, dobropisDok.Oid, False, "dobropis naimportovaný", True)

			Return vyslGenerovaneAOdpoved
		End Using
	End Function


	''' <summary>
	''' Returns False only when the payload has no customer; a customer object with no resolved
	''' organization still returns True. The delivery address is set to the billing address, and
	''' every object is brought into the document's unit of work first.
	''' </summary>
	Private Function PridajOdberatela(o As Retino, dobropis As tDoklad, t As Tuple(Of OrderWriteResult, ErrorResult), Optional povodnyDoklad As tDoklad = Nothing) As Boolean
		Dim c As _Customer = o.credit_note.customer
		Dim uow As UnitOfWorkEcoSun = dobropis.Uow
		Dim cust As tOrganizacia = Nothing
		Dim adr As tPrevadzka = Nothing
		If c IsNot Nothing Then
			cust = VytvorAktualizujZakaznika(c, uow, dp, povodnyDoklad, dobropis, t)
			dobropis.Organizacia = Me.DajObjektVInomUow(uow, cust)
			If cust IsNot Nothing Then
				dobropis.FakturacnaAdresa = Me.DajObjektVInomUow(uow, cust.FakturacnaAdresa)
				dobropis.AdresaDorucenia = Me.DajObjektVInomUow(uow, dobropis.FakturacnaAdresa)
				dobropis.ICDPH = cust.ICDPH
			End If
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' The original document's organization is reused when its ICO or its lowercase name matches,
	''' or when its name equals the customer name with the two parts swapped. Otherwise it searches
	''' by lowercase name, then by the swapped name, and creates a new organization if none is
	''' found. Created or updated flags are set on whichever result tuples are given.
	''' </summary>
	Private Function VytvorAktualizujZakaznika(c As _Customer, uow As UnitOfWorkEcoSun, dp As DatoveProstredie, povodnyDoklad As tDoklad, Optional dobropis As tDoklad = Nothing, Optional ByRef t As Tuple(Of OrderWriteResult, ErrorResult) = Nothing, Optional ByRef vyslZakaznik As Tuple(Of CustomerCardWriteResult, ErrorResult) = Nothing, Optional cp As tDokladCP = Nothing, Optional ByRef t2 As Tuple(Of OfferWriteResult, ErrorResult) = Nothing) As tOrganizacia
		Dim appData As AplikaciaDataEcosun = uow.AplikaciaDataEcoSun
		Dim org As tOrganizacia = Nothing
		c = OrderHelper.KonvertujObjektNaKorektneRetazne(dp, c)
		If povodnyDoklad IsNot Nothing Then
			Dim ico As String = c.company_id
			Dim nazov As String = c.name.ToLower
			Dim nazovPrehodeny As String = PrehodMenoPriezvisko(c.name).ToLower
			Dim povodnaOrg As tOrganizacia = Me.DajObjektVInomUow(uow, povodnyDoklad.Organizacia)
			If Not (povodnaOrg.ICO <> ico AndAlso povodnaOrg.Nazov.ToLower <> nazov) OrElse povodnaOrg.Nazov.ToLower = nazovPrehodeny Then org = povodnaOrg
		End If
		If org Is Nothing AndAlso c.company_id.IsNotEmpty() Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.And(CriteriaOperator.Parse($"Lower({NameOf(tOrganizacia.Nazov)}) = ?", c.name.ToLower)))
		If org Is Nothing AndAlso c.name.IsNotEmpty() Then
			org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.And(CriteriaOperator.Parse($"Lower({NameOf(tOrganizacia.Nazov)}) = ?", c.name.ToLower)))
			If org Is Nothing Then
				Dim prehodene As String = PrehodMenoPriezvisko(c.name)
				If prehodene <> c.name Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.And(CriteriaOperator.Parse($"Lower({NameOf(tOrganizacia.Nazov)}) = ?", prehodene.ToLower)))
			End If
		End If
		If org Is Nothing Then
			org = New tOrganizacia(uow)
			If t IsNot Nothing Then t.Item1.CustomerCreated = True
			If vyslZakaznik IsNot Nothing Then vyslZakaznik.Item1.CustomerCreated = True
		Else
			If t IsNot Nothing Then t.Item1.CustomerUpdated = True
			If vyslZakaznik IsNot Nothing Then vyslZakaznik.Item1.CustomerUpdated = True
		End If
		If dobropis Is Nothing Or org.NovyZaznam Then
			' Name, DIC and ICO are written, each cut to its column size, when no credit document
			' is given or the organization is new.
			org.Nazov = Left(c.name, appData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(org.Nazov), False))
			org.DIC = Left(c.company_vat_number, appData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(org.DIC), False))
			org.ICO = Left(c.company_id, appData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(org.ICO), False))
		End If
		Return org
	End Function

	''' <summary>
	''' Swaps only a name with exactly two space-separated parts: "Jan Novák" gives "Novák Jan",
	''' while "Jan Peter Novák" or a name with a double space comes back unchanged.
	''' </summary>
	Public Function PrehodMenoPriezvisko(fullName As String) As String
		Dim casti As String() = fullName.Split(" "c)
		If casti.Length = 2 Then
			Return $"{casti(1)} {casti(0)}"
		Else
			Return fullName
		End If
	End Function

	''' <summary>
	''' Finds the same persisted object in the target unit of work by its Oid and returns Nothing
	''' when it is not there.
	''' </summary>
	Private Function DajObjektVInomUow(Of T As XPObjectObneDor)(uowCiel As UnitOfWorkEcoSun, objekt As T) As T
		Dim najdeny As XPObjectObneDor = uowCiel.GetObjectByOid(objekt)
		If najdeny Is Nothing Then
			Return Nothing
		Else
			Return DirectCast(najdeny, T)
		End If
	End Function

#Region "PRIDAJ POLOŽKY"
	''' <summary>
	''' Removes placeholder lines, then adds the lines in order and stops at the first failure,
	''' leaving earlier items on the uncommitted document. A full credit against an original also
	''' pulls in shipping and coupon items, and their result does not affect the return value.
	''' </summary>
	Private Function PridajPolozky(c As Retino, d As tDoklad, povodnyDoklad As tDoklad, ByRef t As Tuple(Of OrderWriteResult, ErrorResult), spravCiastocnyDrobropis As Boolean) As Boolean
		OdstranNechcenePozky(c)
		For Each itm As Line In c.credit_note.lines
			If Not PridajPolozku(c, itm, d, povodnyDoklad, t, spravCiastocnyDrobropis) Then Return False
		Next
		If Not spravCiastocnyDrobropis AndAlso povodnyDoklad IsNot Nothing Then PridajPolozkyZPovodnejFa(c, d, povodnyDoklad, t, spravCiastocnyDrobropis)
		Return True
	End Function
	''' <summary>
	''' Drops lines with price 0, amount 1 and an empty variant and product id, changing the
	''' payload's own list.
	''' </summary>
	Private Function OdstranNechcenePozky(c As Retino) As Boolean
		Dim nezberat As New Line() With {.price = 0, .amount = 1, .variant = String.Empty, .product_id = String.Empty}
		c.credit_note.lines.RemoveAll(Function(f) f.price = nezberat.price AndAlso f.amount = nezberat.amount AndAlso f.variant = nezberat.variant AndAlso f.product_id = nezberat.product_id)
		Return True
	End Function

	''' <summary>
	''' Card number is product_id before the last "*", trimmed: "ABC-1 * red" gives "ABC-1"; an
	''' empty one becomes ".". Warehouse comes from the original's only warehouse, else from its
	''' first item with the same card, else from its first item whose total with VAT equals the line
	''' price, else "00".
	''' </summary>
	Private Function PridajPolozku(c As Retino, itm As Line, d As tDoklad, povodnyDoklad As tDoklad, ByRef t As Tuple(Of OrderWriteResult, ErrorResult), spravCiastocnyDrobropis As Boolean) As Boolean
		Dim uow As UnitOfWorkEcoSun = d.Uow
		Dim cisloKarty As String = String.Empty
		Dim cisloSkladu As String = String.Empty
		Dim ostatneP As New List(Of tPol)
		Dim vscetkyPoUnikatneKartyMaJedenSklad As Boolean = False
		Dim cisloP As tPol = Nothing
		Dim bodkovaKarta As String = "."
		Dim bodkovySklad As String = "00"

		If povodnyDoklad IsNot Nothing Then
			ostatneP = povodnyDoklad.PolozkyBase.Cast(Of tPol).ToList
			vscetkyPoUnikatneKartyMaJedenSklad = ostatneP.Select(Function(f) f.SkladKarta.Sklad.Cislo).Distinct.Count = 1
		End If
		Dim pol As tPol = Nothing
		' Matches the exact runtime type, so only these two document types get an item.
		Select Case d.GetType
			Case GetType(tDokladODPFV)
				pol = New tPolOPF(uow)
			Case GetType(tDokladVE)
				pol = New tPolFS(uow)
		End Select
		pol.SetDokladFenrevel(d)
		cisloKarty = itm.product_id
		If cisloKarty.Contains("*") Then
			Dim i As Integer = cisloKarty.LastIndexOf("*")
			cisloKarty = cisloKarty.Substring(0, i).Trim
		End If
		If cisloKarty.IsEmpty Then cisloKarty = bodkovaKarta
		Dim rovnakeNazvu As List(Of tPol) = (From p As tPol In ostatneP Where p.SkladKarta.Katalog.Cislo = cisloKarty).ToList
		If rovnakeNazvu.Count = 1 Then
			cisloP = rovnakeNazvu.First
		ElseIf rovnakeNazvu.Count > 1 Then
			' With several original items on the same card, the one whose total (foreign-currency
			' total when Mena is set) equals the line price is used, and only if exactly one does.
			rovnakeNazvu = (From p As tPol In ostatneP Where p.SkladKarta.Katalog.Cislo = cisloKarty AndAlso (If(d.Mena IsNot Nothing, p.CmSpoluDPH, p.SpoluDPH)) = itm.price).ToList
			If rovnakeNazvu.Count = 1 Then cisloP = rovnakeNazvu.First
		End If
		If vscetkyPoUnikatneKartyMaJedenSklad Then
			cisloSkladu = ostatneP.First.SkladKarta.Sklad.Cislo
		Else
			cisloSkladu = (From p As tPol In ostatneP Where p.SkladKarta.Katalog.Cislo = cisloKarty).FirstOrDefault?.SkladKarta?.Sklad?.Cislo
			If cisloSkladu.IsEmpty Then
				If d.Mena Is Nothing Then
					cisloSkladu = (From p As tPol In ostatneP Where p.SpoluDPH = itm.price).FirstOrDefault?.SkladKarta?.Sklad?.Cislo
				Else
					cisloSkladu = (From p As tPol In ostatneP Where p.CmSpoluDPH = itm.price).FirstOrDefault?.SkladKarta?.Sklad?.Cislo
				End If
			End If
		End If
		If cisloSkladu.IsEmpty Then cisloSkladu = bodkovySklad
		' A card missing in the chosen warehouse fails the whole import with an error.
		pol.SkladKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? and Sklad.Cislo=?", cisloKarty, cisloSkladu))
		If pol.SkladKarta Is Nothing Then
			NastavVrat(t, c, Nothing, True, $"Nenájdená karta {cisloKarty} v sklade {cisloSkladu}", True)
			Return False
		End If

		' Falling back to the "." card is logged as an error event, but the item is still added.
		If pol.SkladKarta.Katalog.Cislo = "." Then SpravWebObchodUdalost($"{c.credit_note.order_id} - nenašla sa karta (použila sa bodková) pri položke id: {If(itm.product_id.IsEmpty, "[prázdne]", itm.product_id)}, name: {itm.name}", c, True)
		If itm.product_id.IsEmpty Then
			pol.Cislo = pol.Katalog.Cislo
		Else
			pol.Cislo = Left(cisloKarty, AplikaciaData.GetMaxPropertySize(GetType(tPol), NameOf(pol.Cislo), False))
			pol.Cislo = OrderHelper.DajKorektnyRetazec(dp, pol.Cislo)
		End If

		If itm.name.IsEmpty Then
			pol.Nazov = pol.Katalog.Nazov
		Else
			pol.Nazov = Left(itm.name, AplikaciaData.GetMaxPropertySize(GetType(tPol), NameOf(pol.Nazov), False))
			pol.Nazov = OrderHelper.DajKorektnyRetazec(dp, pol.Nazov)
		End If
		pol.MJ = pol.SkladKarta.Katalog.MJ
		' The VAT rate comes from the matched original item when there is one, otherwise from the
		' catalogue card.
		Dim dphSadzba As tDphSadzba = If(cisloP IsNot Nothing, cisloP.DphSadzba, pol.SkladKarta.Katalog.DphSadzba)
		pol.DphSadzba = dphSadzba
		' Rounding stays off while prices are set and is switched back on after.
		pol.Nezaokruhlovat = True
		' Unit price is the line total divided by the amount when the amount is above 1: price 30
		' and amount 3 give 10. Foreign-currency documents set the currency price and convert it
		' only when the rate is positive.
		Dim nastavCenuPolozky = Sub()
									If d.CudziaMena Then
										If itm.amount > 1 Then
											pol.CmCenaDph = itm.price / itm.amount
										Else
											pol.CmCenaDph = itm.price
										End If
										If d.Kurz > 0 Then d.PrepocetPolozkyKurz(pol)
									Else
										If itm.amount > 1 Then
											pol.CenaDph = itm.price / itm.amount
										Else
											pol.CenaDph = itm.price
										End If
									End If
								End Sub
		nastavCenuPolozky.Invoke()
		PrepoctyOasis.VypocitajCenyZhora(pol.CenaBezDph, pol.CenaDph, dphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.NaDveDesatinneMiesta, False)
		' Applied again after the net price is derived, so the gross price from the line is what
		' stays on the item.
		nastavCenuPolozky.Invoke()
		If pol.MJ IsNot pol.Katalog.MJ AndAlso pol.MJPV IsNot Nothing Then pol.Cena_mj = pol.MJPV.PrepocitajMJ(pol.CenaBezDph, False)
		' Credit items are negative issues: amount 2 becomes -2.
		pol.Vydaj = itm.amount * -1
		pol.Vydaj_mj = pol.Vydaj
		Dim variantItem As String = itm.variant
		If Not variantItem.IsEmpty Then
			variantItem = OrderHelper.DajKorektnyRetazec(dp, variantItem)
			' The normalized variant text is stored as an RTF note.
			pol.Poznamka = Retazce.Text2Rtf(variantItem)
		End If

		pol.Nezaokruhlovat = False

		If pol.DokladFenrevelShop.CenyNaKarte Is Nothing Then pol.DokladFenrevelShop.CenyNaKarte = New CenyNaKarte(False)

		' A partial credit always casts the original to tDokladFS; otherwise the invoice number is
		' copied only when the original is of that type.
		If spravCiastocnyDrobropis Then
			pol.CisloPovodnejFA = CType(povodnyDoklad, tDokladFS).CisloFa.ToString
		Else
			If povodnyDoklad IsNot Nothing Then If TypeOf povodnyDoklad Is tDokladFS Then pol.CisloPovodnejFA = CType(povodnyDoklad, tDokladFS).CisloFa.ToString
		End If
		Return True
	End Function

	''' <summary>
	''' Copies the original's shipping item when it has exactly one and the credit note has none.
	''' The coupon discount is copied the same way only when both documents have the same count of
	''' regular items, so 3 returned out of 3 carries the coupon and 2 of 3 does not.
	''' </summary>
	Private Function PridajPolozkyZPovodnejFa(c As Retino, d As tDoklad, povodnyDoklad As tDoklad, ByRef t As Tuple(Of OrderWriteResult, ErrorResult), spravCiastocnyDrobropis As Boolean) As Boolean
		Dim DOPRAVA_ID_ As String = "DOPRAVA_ID_"
		Dim kupon_zlava As String = "KUPON_ZLAVA"
		' Looks only at non-stock items with the prefix in the item or card number, and returns
		' one only when exactly one matches.
		Dim nasliSaPomocnePolozky As Func(Of tDoklad, String, tPol) = Function(dokl, cislo)
																		  Dim p As IEnumerable(Of tPol) = From poz As tPol In dokl.PolozkyBase Where (ExtensionsString.IsNotEmpty(poz.Cislo) AndAlso poz.Cislo.StartsWith(cislo) OrElse poz.Katalog.Cislo.StartsWith(cislo)) AndAlso poz.Katalog.Charakter = eCharakterKarty.Neskladová
																		  If p IsNot Nothing AndAlso p.Count = 1 Then
																			  Return p.FirstOrDefault
																		  Else
																			  Return Nothing
																		  End If
																	  End Function
		' Counts items that are neither shipping nor coupon and not non-stock.
		Dim pocetPoloziek As Func(Of tDoklad, Integer) = Function(dokl) (From p As tPol In dokl.PolozkyBase Where (Not ExtensionsString.IsNotEmpty(p.Cislo) OrElse Not p.Cislo.StartsWith(DOPRAVA_ID_)) AndAlso Not p.Katalog.Cislo.StartsWith(DOPRAVA_ID_) AndAlso (Not ExtensionsString.IsNotEmpty(p.Cislo) OrElse Not p.Cislo.StartsWith(kupon_zlava)) AndAlso Not p.Katalog.Cislo.StartsWith(kupon_zlava) AndAlso Not p.Katalog.Charakter = eCharakterKarty.Neskladová).Count
		Dim najdiLinku As Func(Of String, Line) = Function(number) As Line
													  Dim polPovodnej As tPol = nasliSaPomocnePolozky(povodnyDoklad, number)
													  Dim polAktualnej As tPol = nasliSaPomocnePolozky(d, number)
													  If polPovodnej IsNot Nothing AndAlso polAktualnej Is Nothing Then
														  Dim pridavanaPolozka As New Line
														  ' Rebuilds a payload line from the original item so
														  ' it can go through PridajPolozku like any other
														  ' line.
														  pridavanaPolozka.product_id = If(polPovodnej.Cislo.IsEmpty, polPovodnej.Katalog.Cislo, polPovodnej.Cislo)
														  pridavanaPolozka.name = polPovodnej.Popis
														  pridavanaPolozka.amount = polPovodnej.Vydaj
														  pridavanaPolozka.price = If(d.Mena IsNot Nothing, polPovodnej.CmSpoluDPH, polPovodnej.SpoluDPH)
														  Return pridavanaPolozka
													  Else
														  Return Nothing
													  End If
												  End Function
		' Counted before shipping is added, so the comparison reflects only the lines from the
		' payload.
		Dim vsetkyPol As Integer = pocetPoloziek(povodnyDoklad)
		Dim aktualnePol As Integer = pocetPoloziek(d)
		Dim vsetkyPolRovny As Boolean = vsetkyPol = aktualnePol
		Dim dopravaLinka As Line = najdiLinku(DOPRAVA_ID_)
		If dopravaLinka IsNot Nothing Then PridajPolozku(c, dopravaLinka, d, povodnyDoklad, t, spravCiastocnyDrobropis)
		If vsetkyPolRovny Then
			Dim kuponLinka As Line = najdiLinku(kupon_zlava)
			If kuponLinka IsNot Nothing Then PridajPolozku(c, kuponLinka, d, povodnyDoklad, t, spravCiastocnyDrobropis)
		End If
		Return True
	End Function
#End Region


End Class
