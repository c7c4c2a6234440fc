' Implements the behaviour of an incoming supplier document: display and print properties,
' calculation of ON amounts and their spread over items, cleanup on delete, filling of the saldo,
' and reactions to property changes. When the type has movement code 102 and is not cashless,
' OnSaving calls NaplnHotovostnyPrijem102. That call creates or updates one payment item in the
' saldo and, depending on the AppJU licence, a cash document row or money journal rows, then
' copies their numbers back onto this document. ONSumacia keeps one item-derived tON row in step
' with non-stock ON items, and ONRozpocetNaPolozky divides each tON total over stock items. The
' fields _PokladnaPol102 and _PenaznyDennikPol102 are shared with the other part of the class and
' cache the linked rows between these calls.
Imports System.ComponentModel
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw

Partial Public Class tDokladPE

#Region "Properties"


	Private _DatumNadobudnutia As Date
	''' <summary>
	''' Kept equal to Datum by OnChanged whenever Datum changes, but can be set separately
	''' afterwards.
	''' </summary>
	<DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "DatumNadobudnutia", "Dátum nadobudnutia")> Public Property DatumNadobudnutia As Date
		Get
			Return _DatumNadobudnutia
		End Get
		Set
			SetPropertyValue(NameOf(DatumNadobudnutia), _DatumNadobudnutia, Value)
		End Set
	End Property


	''' <summary>
	''' Data pre tlač príjemky sumar
	''' </summary>
	Private _dataPreTlacPrijemkySumar As tDataPreTlacSumarPrijemky
	''' <summary>
	''' Not stored; holds prepared summary data for printing the receipt and raises change
	''' notification through SetPropertyValue.
	''' </summary>
	<NonPersistent> Public Property DataPreTlacPrijemkySumar() As tDataPreTlacSumarPrijemky
		Get
			Return _dataPreTlacPrijemkySumar
		End Get
		Set
			SetPropertyValue(NameOf(DataPreTlacPrijemkySumar), _dataPreTlacPrijemkySumar, Value)
		End Set
	End Property


	''' <summary>
	''' Data pre tlač príjemky rekapituláciu
	''' </summary>
	Private _dataPreTlacPrijemkyRekap As tDataPreTlacRekapPrijemky
	''' <summary>
	''' Not stored; holds prepared recapitulation data for printing the receipt.
	''' </summary>
	<NonPersistent> Public Property DataPreTlacPrijemkyRekap() As tDataPreTlacRekapPrijemky
		Get
			Return _dataPreTlacPrijemkyRekap
		End Get
		Set
			SetPropertyValue(NameOf(DataPreTlacPrijemkyRekap), _dataPreTlacPrijemkyRekap, Value)
		End Set
	End Property


	''' <summary>
	''' Číslo dokladu pre scan
	''' </summary>
	<NonPersistent, ShowInGrid(InGrid.Sort), DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener"), GroupField("Čísla")> Public Overrides ReadOnly Property CisloDokladuPreScan As String
		Get
			' Prefixes the document number for scanners, e.g. Cislo 125 gives "PE-125".
			Return $"PE-{Cislo}"
		End Get
	End Property

	''' <summary>
	''' Číslo dokladu pre scan so skrátkou prepínača pre single page vertical pick
	''' </summary>
	<NonPersistent, ShowInGrid(InGrid.Sort), DXDisplayName(GetType(tDokladPE), "EcoSunDataRes", "CisloDokladuPreScanSPVP", "Číslo dokladu pre skener, SP VP"), GroupField("Čísla")> Public ReadOnly Property CisloDokladuPreScanSPVP As String
		Get
			' Adds the switch suffix to the scan number, e.g. "PE-125" becomes "PE-125~SPVP".
			Return $"{CisloDokladuPreScan}~SPVP"
		End Get
	End Property

	''' <summary>
	''' The alias is evaluated by XPO and the first matching test wins: N when neither DL nor FA is
	''' set, then S for Dobropis, H for movement code 102, ZD or ZF for collective types 10 or 20,
	''' "D,F" when both flags are set, then F, otherwise D. For example, FA true, DL false, no
	''' Dobropis, code 101 and collective type 0 gives "F".
	''' </summary>
	<PersistentAlias("iif(DL=false and FA=false,'N',iif(Dobropis=true,'S',iif(Typ.TypPohybu.Kod=102,'H', iif(TypZbernehoDokladu=10,'ZD',iif(TypZbernehoDokladu=20,'ZF',iif(FA=true and DL=true,'D,F',iif(FA=true ,'F','D')))))))")> Public ReadOnly Property Stav As String
		Get
			Return DirectCast(EvaluateAlias(NameOf(Stav)), String)
		End Get
	End Property


	''' <summary>
	''' For printing, returns the account assignments that belong to the invoice side.
	''' </summary>
	Public Overrides ReadOnly Property KontaciePreTlac As XPCollectionSun(Of tKontacia)
		Get
			Return GetKontacieFA
		End Get
	End Property


	''' <summary>
	''' For printing, returns the account assignments that belong to the stock side.
	''' </summary>
	Public Overrides ReadOnly Property KontaciePreTlacSkl As XPCollectionSun(Of tKontacia)
		Get
			Return GetKontacieSkl
		End Get
	End Property

	Public ReadOnly Property SchvalovanieKroky As XPCollectionSun(Of tWfsKrok)
		Get
			' An unsaved object still has an empty Oid, so no steps can point to it yet.
			If Oid = Guid.Empty Then Return Nothing
			Dim coll As New XPCollectionSun(Of tWfsKrok)(Me.Session, CriteriaOperator.Parse("Wfs.OidZdroj = ?", Oid))
			coll.NoSecurity = True
			Return coll
		End Get
	End Property

	Private _nedavatDoPrikazu As Boolean
	<NonPersistent> Public Property NedavatDoPrikazu As Boolean
		Get
			' A true local flag always wins; when it is false, the value linked to the saldo
			' decides, and without a saldo the result is false.
			If _nedavatDoPrikazu Then Return True
			If Saldo IsNot Nothing Then
				Return Saldo.NedavatDoPrikazu
			End If
			Return _nedavatDoPrikazu
		End Get
		Set
			SetPropertyValue(NameOf(NedavatDoPrikazu), _nedavatDoPrikazu, Value)
			' The setter writes the flag to both the document and its saldo so that the getter and
			' NaplnSaldoPodlaTypuDokladu agree.
			If Saldo IsNot Nothing Then Saldo.NedavatDoPrikazu = Value
		End Set
	End Property

	Private _uhradaColnemuUradu As Date
	Public Property UhradaColnemuUradu() As Date
		Get
			Return _uhradaColnemuUradu
		End Get
		Set
			SetPropertyValue(NameOf(UhradaColnemuUradu), _uhradaColnemuUradu, Value)
		End Set
	End Property

#End Region


#Region "events"
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		' With application logic switched off, new objects keep the movement type given by the
		' base class.
		If AplikacnaLogikaVypnuta Then Exit Sub
		Me.Tpoh = eTpoh.PE

	End Sub

	''' <summary>
	''' Recomputes ON1 and ON2 from the tON rows after refreshing the single row that is derived
	''' from items.
	''' </summary>
	Public Overrides Sub ONSumacia()
		MyBase.ONSumacia()

		Dim ONhodnota As Decimal
		Dim pol As tPol

		ON1 = 0
		ON2 = 0

		' Only non-stock cards marked JeON count, each adding quantity times unit price; e.g.
		' items of 2 × 5 and 1 × 3 give ONhodnota 13.
		For Each pol In Me.Polozky
			If pol.SkladKarta IsNot Nothing Then
				If TypeOf pol.SkladKarta Is tKartaNeskladova Then
					Dim KNeskl As tKartaNeskladova = pol.SkladKarta
					If KNeskl.JeON Then ONhodnota += pol.Prijem_mj * pol.Cena_mj
				End If

			End If
		Next

		Dim ONpolozky = Me.ONPolozky
		If ONhodnota <> 0 Then
			' The filter temporarily narrows the collection to rows flagged ZPoloziek so the
			' derived row can be found; it is cleared again before the totals loop, which must see
			' all rows.
			ONpolozky.Filter = CriteriaOperator.Parse("ZPoloziek=?", True)
			Dim rON As tON = Nothing
			If ONpolozky.Count > 0 Then
				rON = ONpolozky(0)
			Else
				' No derived row exists yet, so one is created and flagged so that later runs
				' update it rather than add another.
				rON = New tON(Me.Session)
				rON.ZPoloziek = True
				ONpolozky.Add(rON)
			End If
			rON.ON1 = ONhodnota
			rON.Popis = "Nápočet z položiek"
			rON.Datum = Me.Datum
			ONpolozky.Filter = Nothing
		Else
			ONpolozky.Filter = CriteriaOperator.Parse("ZPoloziek=?", True)

			' When the items no longer carry any ON value, the derived rows are deleted, leaving
			' only manually entered rows in the totals.
			If ONpolozky.Count > 0 Then Uow.Delete(ONpolozky)
			ONpolozky.Filter = Nothing
		End If

		' ON1 and ON2 were zeroed above, so the document totals are sums over all remaining rows,
		' both derived and manual.
		For Each [ON] As tON In ONpolozky
			ON1 += [ON].ON1
			ON2 += [ON].ON2
		Next


	End Sub
    ''' <summary>
    ''' Returns the base that one tON amount is divided by, using the chosen method: value,
    ''' quantity, weight or volume times quantity. Packaging cards are skipped unless the global
    ''' setting allows ON on packaging, and only stock cards count.
    ''' </summary>
    Private Function DajHodnotuPoloziekPodlaONaNuluj(lVypocetOn As eVypocetON, zoznam As List(Of tPolFS)) As Decimal
        Dim lhodnota As Decimal = 0
        For Each pol In zoznam

            If pol?.SkladKarta?.Katalog?.Charakter = eCharakterKarty.Obal AndAlso Not oAplikaciaData.Nastavenia.GlobalOasis.RozpocitatOnNaObaly Then Continue For
            If pol?.SkladKarta?.Skladova Then
                Select Case lVypocetOn
                    Case eVypocetON.Hodnoty
                        lhodnota += pol.Cena_mj * pol.Prijem_mj
                    Case eVypocetON.Poctu
                        lhodnota += pol.Prijem_mj
                    Case eVypocetON.Hmotnosti
                        lhodnota += pol.SkladKarta.Katalog.Hmotnost * pol.Prijem_mj
                    Case eVypocetON.Objemu
                        lhodnota += pol.SkladKarta.Katalog.Objem * pol.Prijem_mj
                    Case Else
                        lhodnota += pol.Cena_mj * pol.Prijem_mj
                End Select
                ' The field counts the items included; ONRozpocetNaPolozky compares its running
                ' index with this count to decide when to hand out the remainder instead of a
                ' proportional share.
                lPocetPoloziek += 1 'lebo pri rozpocte na posledni riadok abysme sa vyhli vypocitaniu poslednej
            End If
        Next
        Return lhodnota
    End Function
    Private lPocetPoloziek As Integer = 0
    ''' <summary>
    ''' Spreads each tON amount (ON1 + ON2) over the stock items of the document and adds each share
    ''' to the item's ON1.
    ''' </summary>
    Public Overrides Sub ONRozpocetNaPolozky()
		MyBase.ONRozpocetNaPolozky()

		Dim vybranepolozky As List(Of tPolFS)
		Dim lSlovnikBezOn As String = String.Empty

		' Shares are added with +=, so every item is zeroed first; without this, repeated runs
		' would pile up amounts.
		For Each pol As tPolFS In Me.Polozky
			pol.ON1 = 0D
		Next

		Dim hodnotaRoznasanej As Decimal
		Dim lHodnotaPodlaJednePolozky As Decimal
		Dim lMnozstvoPodlaVypoctu As Decimal
		Dim lZostavaNaON As Decimal

		Dim lPor As Integer
		Dim lChecked As Boolean

		For Each ONpol As tON In Me.ONPolozky.Cast(Of tON)()
			' PolozkyPreON holds item Oids as text; when it is not empty, only items whose Oid
			' string occurs in it take part, otherwise all items do.
			lSlovnikBezOn = ONpol.PolozkyPreON
			lHodnotaPodlaJednePolozky = 0D
			hodnotaRoznasanej = ONpol.ON1 + ONpol.ON2
			lPor = 0
			lZostavaNaON = ONpol.ON1 + ONpol.ON2
			lChecked = False
			Dim lspoluhodnota As Decimal
			Dim lVypocetOn As eVypocetON
			lVypocetOn = Me.VypocetON

			If lSlovnikBezOn.IsNotEmpty Then
				vybranepolozky = (From p As tPolFS In Me.Polozky
									   Where lSlovnikBezOn.Contains(p.Oid.ToString)).ToList
			Else
				vybranepolozky = (From p As tPolFS In Me.Polozky).ToList
			End If
			lspoluhodnota = DajHodnotuPoloziekPodlaONaNuluj(Me.VypocetON, vybranepolozky)
			' If the chosen method yields a zero base (e.g. weight with no weights filled in), the
			' split falls back to quantity.
			If lspoluhodnota = 0D Then
				lVypocetOn = eVypocetON.Poctu
				lspoluhodnota = DajHodnotuPoloziekPodlaONaNuluj(lVypocetOn, vybranepolozky)
			End If
			For Each pol In vybranepolozky
				If pol?.SkladKarta?.Katalog?.Charakter = eCharakterKarty.Obal AndAlso Not oAplikaciaData.Nastavenia.GlobalOasis.RozpocitatOnNaObaly Then
					pol.ON1 = 0D
					Continue For
				End If
				If pol?.SkladKarta?.Skladova Then
					lPor += 1
					' Items ranked below lPocetPoloziek get the amount times their share of the
					' base, and the running remainder is reduced. Otherwise they take the whole
					' remainder, so rounding does not lose any amount. E.g. 100 over item values
					' 30 and 70 with lPocetPoloziek at 2 gives 30, then the remaining 70.
					If lPor < lPocetPoloziek And lspoluhodnota <> 0D Then
						Select Case lVypocetOn
							Case eVypocetON.Hodnoty
								lMnozstvoPodlaVypoctu = hodnotaRoznasanej * ((pol.Cena_mj * pol.Prijem_mj) / lspoluhodnota)
							Case eVypocetON.Poctu
								lMnozstvoPodlaVypoctu = hodnotaRoznasanej * (pol.Prijem_mj / lspoluhodnota)
							Case eVypocetON.Hmotnosti
								lMnozstvoPodlaVypoctu = hodnotaRoznasanej * ((pol.SkladKarta.Katalog.Hmotnost * pol.Prijem_mj) / lspoluhodnota)
							Case eVypocetON.Objemu
								lMnozstvoPodlaVypoctu = hodnotaRoznasanej * ((pol.SkladKarta.Katalog.Objem * pol.Prijem_mj) / lspoluhodnota)
							Case Else
								lMnozstvoPodlaVypoctu = hodnotaRoznasanej * ((pol.Cena_mj * pol.Prijem_mj) / lspoluhodnota)
						End Select
						lZostavaNaON -= lMnozstvoPodlaVypoctu
					Else
						' With a zero base even after the fallback, the first qualifying item
						' takes the full amount and every later one gets zero with its method
						' reset.
						If lspoluhodnota = 0D Then
							If lChecked Then
								lMnozstvoPodlaVypoctu = 0D
								pol.VypocetON = CType(0, eVypocetON)
							Else
								lMnozstvoPodlaVypoctu = lZostavaNaON
								lChecked = True
							End If
						Else
							lMnozstvoPodlaVypoctu = lZostavaNaON
						End If
					End If
					' The item records which method produced its share, or 0 when the tON amount
					' itself was zero.
					If hodnotaRoznasanej <> 0D Then
						pol.VypocetON = lVypocetOn
					Else
						pol.VypocetON = CType(0, eVypocetON)
					End If
					pol.ON1 += lMnozstvoPodlaVypoctu
				End If
			Next
		Next


	End Sub

	Public Overrides Sub Delete()
		MyBase.Delete()
		' For movement code 102, the linked cash document or money journal document created for
		' the cash payment is removed together with this document.
		If Typ?.TypPohybu?.Kod = 102 Then
			VymazHotPokladDoklad()
		End If
	End Sub

	Protected Overrides Sub OnDeleting()
		' Deleting a collective invoice releases every delivery note it gathered, turning each
		' back into an ordinary document and clearing item links, before the base deletion runs.
		If TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
			Dim pocetZberneDl As Integer = Me.ZberneDl.Count
			Dim CisloDokladu As Integer = 0
			' The loop runs backwards because clearing ZbernaFa removes the note from this
			' association collection, so counting forwards would skip entries.
			For i As Integer = pocetZberneDl - 1 To 0 Step -1
				Dim doklad As tDokladPE = Me.ZberneDl(i)
				doklad.ZbernaFa = Nothing
				doklad.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
				CisloDokladu = doklad.Polozky.Count
				For Each pol As tPolFS In doklad.Polozky
					pol.ZbernaPolozka = Nothing
				Next
			Next

			' Clears the collective links on this invoice's own items, both summary and collective
			' items.
			For Each pol As tPolFS In Me.Polozky
				pol.ZbernaPolozka = Nothing
				If pol.TypZbernejPolozky = eTypZbernaPolozka.SumarnaPolozka Then
					pol.ZbernyDL = Nothing
				ElseIf pol.TypZbernejPolozky = eTypZbernaPolozka.ZbernaPolozka Then
					pol.ZbernaPolozka = Nothing
					pol.ZbernyDL = Nothing
				End If
			Next
		End If

		MyBase.OnDeleting()
	End Sub

	Private Sub VymazHotPokladDoklad()
		' The AppJU licence decides whether the cash payment lives in the money journal or in a
		' cash document; the matching document is found by its DokladFS link to this one.
		If oAplikaciaData.Licencie.AppJU Then
			Dim denikD As tPenaznyDennikDoklad = Uow.FindObject(Of tPenaznyDennikDoklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(DokladFS)), Me))
			If denikD IsNot Nothing Then
				' CommitZInejAgendy is set before Delete, marking the change as coming from
				' another agenda; the same flag is set wherever this class edits those documents.
				denikD.CommitZInejAgendy = True
				denikD.Delete()
			End If
		Else
			Dim PokladDoklad = Uow.FindObject(Of tPokladnicnyDoklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(DokladFS)), Me))
			If PokladDoklad IsNot Nothing Then
				PokladDoklad.CommitZInejAgendy = True
				PokladDoklad.Delete()
			End If
		End If
	End Sub

	Public Overrides Function TypNorritec() As eTypNorritec
		' A Visual Basic Boolean converts to -1 for True and 0 for False. The eTypNorritec values
		' used here follow that.
		Return CType(Me.FA, Integer)
	End Function

	''' <summary>
	''' Copies due date, payment symbols, invoice number and totals into the saldo and its Predpis.
	''' It then picks the saldo agenda: other liabilities for listed codes on types flagged
	''' InaPohladavkaZavazok, or for code 102, and received invoices otherwise. A flagged type with
	''' an unlisted code keeps the agenda set by the base method.
	''' </summary>
	Public Overrides Sub NaplnSaldoPodlaTypuDokladu()
		MyBase.NaplnSaldoPodlaTypuDokladu()

		Me.Saldo.DatumSplatnosti = Me.DatumSplatnosti
		If VS IsNot Nothing Then Me.Saldo.VarSymbol = VS.ToString
		If KonstantnySymbol IsNot Nothing Then Me.Saldo.KonstantnySymbol = KonstantnySymbol.ToString
		If SpecifickySymbol IsNot Nothing Then Me.Saldo.SpecifickySymbol = SpecifickySymbol.ToString
		Me.Saldo.DatumSplatnosti = Me.DatumSplatnosti
		Me.Saldo.CisloDokladu = Me.CisloFa
		Me.Predpis.CisloDokladu = Me.CisloFa
		Me.Predpis.Dal = Me.Celkom
		Me.Predpis.CmDal = Me.CmCelkom
		If Typ?.InaPohladavkaZavazok Then
			' If Typ is Nothing, the nullable test above counts as false, so the Else branch runs
			' and the agenda becomes received invoices.
			If {100, 105, 115, 116, 117, 118}.Contains(Typ.TypPohybu.Kod) Then
				Me.Saldo.Agenda = eSaldoAgenda.InéZaväzky
			End If
		Else
			If Typ?.TypPohybu?.Kod = 102 Then
				Saldo.Agenda = eSaldoAgenda.InéZaväzky
			Else
				Me.Saldo.Agenda = eSaldoAgenda.FaktúryPrijaté
			End If
		End If

		' Reads through the property, so a flag stored on the saldo itself is kept.
		Me.Saldo.NedavatDoPrikazu = NedavatDoPrikazu
	End Sub

	Protected Overrides Sub PrepisCisloDokladuNaUhradach(ByVal OldCisloDokladu As Int64, ByVal NewCisloDokladu As Int64)
		MyBase.PrepisCisloDokladuNaUhradach(OldCisloDokladu, NewCisloDokladu)
		' Apart from the base handling, payments that came from an advance or a pro-forma invoice
		' also take the new number.
		For Each uh As tSaldoPol In Uhrady
			If uh.zPreddavku Or uh.zPredfaktury Then uh.CisloDokladu = NewCisloDokladu
		Next


	End Sub

#End Region

	''' <summary>
	''' Called from OnSaving; keeps the cash payment for code 102 types in step with the document,
	''' or removes a cash document left over after the type changed.
	''' </summary>
	Public Sub NaplnHotovostnyPrijem102()
		' Reset first and set again only when the cash payment exists, because the invoice number
		' is then taken from the cash or journal document.
		ManualneCisloFa = False
		If IsDeleted Then Exit Sub
		If Typ.TypPohybu.Kod = 102 And Not Typ.BezhotovostnaPlatba Then
			PridajAktualizujUhradu102()
			Uhrada102Pridana = True
			ManualneCisloFa = True
		Else
			' A cash row that still exists for a type that no longer needs it is deleted, but only
			' if its document really points to this one.
			If PokladnaPol102?.PokladnaDoklad.DokladFS Is Me Then
				PokladnaPol102.PokladnaDoklad.CommitZInejAgendy = True
				PokladnaPol102.PokladnaDoklad.Delete()
			End If
		End If
	End Sub

	''' <summary>
	''' Finds or creates the single cash payment item in the saldo, fills it from this document and
	''' links it to a cash or journal row.
	''' </summary>
	Private Sub PridajAktualizujUhradu102()
		Dim Uhrada102 As tSaldoPol
		If Me.Uhrada102 Is Nothing Then
			Uhrada102 = New tSaldoPol(Uow)
			Me.Saldo.Uhrady.Add(Uhrada102)
		Else
			' For an existing payment, the linked row is cached in the shared backing field; the
			' helper functions use that field to update rather than create.
			Uhrada102 = Me.Uhrada102
			If oAplikaciaData.Licencie.AppJU Then
				_PenaznyDennikPol102 = Me.Uhrada102.PenaznyDennikPol
			Else
				_PokladnaPol102 = Me.Uhrada102.PokladnicnyDokladPol
			End If
		End If
		If oAplikaciaData.Licencie.AppJU Then
			' Tabulka stores the full type name; the Uhrada102 property later finds the payment by
			' checking that it contains the short type name.
			Uhrada102.Tabulka = GetType(tPenaznyDennik).ToString
		Else
			Uhrada102.Tabulka = GetType(tPokladnicnyDokladPol).ToString
		End If

		Uhrada102.Saldo = Me.Saldo
		Uhrada102.RokZdroja = Me.AplikaciaDataEcoSun.ROT.AppRok.Rok
		Uhrada102.Typ = eSaldoPolTyp.Úhrada
		Uhrada102.Mena = Me.Mena
		Uhrada102.Kurz = Me.Kurz
		Uhrada102.CudziaMena = Me.CudziaMena
		Uhrada102.Datum = Me.Datum
		Uhrada102.HS = Me.HS
		Uhrada102.Zakazka = Me.Zakazka
		Uhrada102.Poznamka = "Hotovostný nákup"
		Uhrada102.ZauctUhr = True
		Uhrada102.UctovaneInde = True

		' The cash payment covers what other payments leave open, e.g. total 120 with another
		' payment of 20 gives 100.
		Dim Uhrady As Decimal = (From s As tSaldoPol In Me.Saldo.Uhrady Where s IsNot Uhrada102 Select s.Uhrada).Sum
		Dim CmUhrady As Decimal = (From s As tSaldoPol In Me.Saldo.Uhrady Where s IsNot Uhrada102 Select s.CmUhrada).Sum
		Uhrada102.Uhrada = Me.Celkom - Uhrady
		Uhrada102.CmUhrada = Me.CmCelkom - CmUhrady
		Uhrada102.FormaUhrady = eFormaUhrady.HOT

		If oAplikaciaData.Licencie.AppJU Then
			' The cash row must be written first, because the calls for other payments in the loop
			' below attach their rows to the journal document of that cash row.
			Uhrada102.OidPenaznyDennikPol = PridajAktualizujPenaznyDennik102(Uhrada102, True)
			Uhrada102.OidZdroj = Uhrada102.OidPenaznyDennikPol
			' An empty Oid means the type has no journal agenda or cash register, so the payment
			' is marked as not posted.
			If Uhrada102.OidPenaznyDennikPol = Guid.Empty Then
				Uhrada102.ZauctUhr = False
				Uhrada102.UctovaneInde = False
			End If
			For Each uhrada As tSaldoPol In Me.Uhrady
				If uhrada Is Uhrada102 Then Continue For
				' Each other payment also gets a journal row, written with a negated amount.
				PridajAktualizujPenaznyDennik102(uhrada, False)
			Next
		Else
			Uhrada102.OidPokladnicnyDokladPol = PridajAktualizujPokladnicnyDoklad102(Uhrada102)
			Uhrada102.OidZdroj = Uhrada102.OidPokladnicnyDokladPol
			If Uhrada102.OidPokladnicnyDokladPol = Guid.Empty Then
				Uhrada102.ZauctUhr = False
				Uhrada102.UctovaneInde = False
			End If

		End If
	End Sub

	''' <summary>
	''' Creates or updates the cash document row for the payment and returns its Oid, or Guid.Empty
	''' when the document type has no cash register.
	''' </summary>
	Private Function PridajAktualizujPokladnicnyDoklad102(Uhrada As tSaldoPol) As Guid
		Dim Doklad As tPokladnicnyDoklad
		Dim Polozka As tPokladnicnyDokladPol
		Dim Poznamka As String = String.Empty

		Dim Pokladna As tPokladna = Me.Typ.Pokladna
		If Pokladna Is Nothing Then Return Guid.Empty
		' Raises an error meant to be shown as a warning when a payment is expected to have a cash
		' row but none can be found.
		Dim skontrolujDoklad = Sub()
								   If PokladnaPol102 Is Nothing Then
									   Throw New System.Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorANechajStacktrace & "V salde tohto dokladu nie je položka úhrady!")
								   End If
							   End Sub

		' A new row and document are created only when nothing is cached and the payment stores no
		' row Oid; otherwise the existing row must be found.
		If Me._PokladnaPol102 Is Nothing Then
			If Uhrada102.OidPokladnicnyDokladPol = Guid.Empty Then
				Polozka = New tPokladnicnyDokladPol(Uow)
				Polozka.Oid = Guid.NewGuid
				Me._PokladnaPol102 = Polozka

				Doklad = New tPokladnicnyDoklad(Uow)
				Polozka.PokladnaDoklad = Doklad
			Else
				skontrolujDoklad()
				Polozka = PokladnaPol102
				Doklad = Polozka.PokladnaDoklad
			End If
		Else
			skontrolujDoklad()
			Polozka = PokladnaPol102
			Doklad = Polozka.PokladnaDoklad
		End If

		Doklad.CommitZInejAgendy = True
		Doklad.Pokladna = Pokladna
		Doklad.Datum = Me.Datum
		Doklad.DruhDokladu = Doklad.Pokladna.VydajDruhDokladu
		Doklad.PV = ePoklPohyb.Výdaj
		Doklad.Zaradeny = False
		Doklad.Zauct = True
		Doklad.UctovaneInde = True
		Doklad.DokladFS = Me
		Doklad.Kurz = Kurz
		Doklad.CudziaMena = CudziaMena

		Polozka.Vydaj = Uhrada.Uhrada
		Polozka.VydajCM = Uhrada.CmUhrada
		Polozka.Saldo = Me.Saldo
		' VS and the number copied back below are read from the row and document after their
		' numbers are assigned, which the code expects Prepocet or the framework to have done.
		Polozka.VS = Polozka.CisloDokladu.ToString
		Polozka.DphPlnenie = Nothing
		' The cash row uses the VAT rate with 0 percent and no VAT transaction.
		Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
		Polozka.Uhrada = Uhrada
		Polozka.Poznamka = "Hotovostný nákup"
		If Not String.IsNullOrEmpty(Organizacia?.Nazov) Then
			' The partner name is cut to the stored size of Komu so that saving does not fail on a
			' long name.
			Polozka.Komu = Left(Organizacia.Nazov, Polozka.AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), NameOf(tPokladnicnyDokladPol.Komu), False))
		End If
		Polozka.Organizacia = Organizacia
		Doklad.Prepocet()

		' Numbers, account and HS of the cash document flow back to the payment and this document,
		' so CisloFa and the saldo variable symbol follow the cash document.
		Uhrada.OidPokladnicnyDokladPol = Polozka.Oid
		Uhrada.DruhDokladu = Doklad.DruhDokladu
		Uhrada.Ucet = Doklad.Pokladna.Ucet
		Uhrada.HS = Doklad.Pokladna.HS
		Uhrada.CisloDokladu = Doklad.CisloDokladu
		Me.DruhUctDokladu = Uhrada.DruhDokladu
		Me.Ucet = Uhrada.Ucet
		Me.HS = Uhrada.HS
		Me.CisloFa = Doklad.CisloDokladu
		Me.Saldo.CisloDokladu = Polozka.CisloDokladu
		Me.Saldo.VarSymbol = Polozka.CisloDokladu.ToString

		Return Polozka.Oid
	End Function

	''' <summary>
	''' Writes a money journal row for a payment and returns its Oid, or Guid.Empty when the type
	''' has no journal agenda. With HotovostnaUhrada the row records the whole document total;
	''' otherwise the row subtracts another payment on the same journal document.
	''' </summary>
	Private Function PridajAktualizujPenaznyDennik102(Uhrada As tSaldoPol, HotovostnaUhrada As Boolean) As Guid
		Dim Doklad As tPenaznyDennikDoklad = Nothing
		Dim Polozka As tPenaznyDennik = Nothing
		Dim Poznamka As String = String.Empty

		Dim PD As tAgendaPenaznyDennik = Me.Typ.AgendaPenaznyDennik
		If PD Is Nothing Then Return Guid.Empty

		If Me._PenaznyDennikPol102 Is Nothing Then
			If Uhrada102.OidPenaznyDennikPol = Guid.Empty Then
				' VytvorPD fills both ByRef variables and the shared cache, so the following calls
				' in PridajAktualizujUhradu102 reach the cached branch.
				VytvorPD(Doklad, Polozka)
			Else
				Polozka = PenaznyDennikPol102
				If Polozka Is Nothing Then
					VytvorPD(Doklad, Polozka)
				End If
			End If
		Else
			If HotovostnaUhrada Then
				Polozka = PenaznyDennikPol102
			Else
				Polozka = Uhrada.PenaznyDennikPol
			End If
		End If
		Dim lUhrada = Uhrada.Uhrada
		Dim lCmUhrada = Uhrada.CmUhrada
		If HotovostnaUhrada Then
			' The cash row carries the full document total, and the other payments are then
			' entered as negative rows.
			lUhrada = Me.Celkom
			lCmUhrada = Me.CmCelkom
		Else
			If Uhrada.PenaznyDennikPol Is Nothing Then
				Polozka = New tPenaznyDennik(Uow)
				Polozka.Oid = Guid.NewGuid
				' Relies on the cash row already existing, which the call order in
				' PridajAktualizujUhradu102 ensures.
				Polozka.DennikDoklad = Me.PenaznyDennikPol102.DennikDoklad
			End If
			lUhrada = -lUhrada
		End If

		Doklad = Polozka.DennikDoklad
		Doklad.CommitZInejAgendy = True
		Doklad.AgendaDennik = PD
		Doklad.Datum = Me.Datum
		Polozka.Datum = Me.Datum
		Doklad.DruhDokladu = Doklad.AgendaDennik.VydajDruhDokladu
		Doklad.PV = ePoklPohyb.Výdaj
		Doklad.DokladFS = Me
		Doklad.Kurz = Me.Kurz
		Doklad.CudziaMena = True
		Doklad.Kurz = Me.Kurz
		Doklad.CudziaMena = Me.CudziaMena

		Polozka.Vydaj = lUhrada
		Polozka.ZakladNulova = lUhrada
		Polozka.VydajCM = lCmUhrada
		Polozka.Saldo = Me.Saldo
		Polozka.VS = Polozka.CisloDokladu.ToString
		Polozka.DphPlnenieNulova = Nothing
		Polozka.DphSadzbaNulova = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
		Polozka.Uhrada = Uhrada
		If HotovostnaUhrada Then
			Polozka.Poznamka = "Hotovostný nákup - tržba"
		Else
			Polozka.Poznamka = "Hotovostný nákup - odpočítanie platby cez " & Uhrada.FormaUhrady.ToString
		End If
		If Not String.IsNullOrEmpty(Organizacia?.Nazov) Then
			' The partner name is cut to the stored length of Komu taken from the cash document
			' row type.
			Polozka.Komu = Left(Organizacia.Nazov, Polozka.AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), NameOf(tPokladnicnyDokladPol.Komu), False))
		End If
		Polozka.Organizacia = Organizacia
		If HotovostnaUhrada Then
			Polozka.PohybClenenie = Nothing
		Else
			' Rows for other payments take the first movement category with PrijemVydaj 5; the
			' cash row has none.
			Polozka.PohybClenenie = (From p As tPohybCleneniePenaznyDennik In Uow.Query(Of tPohybCleneniePenaznyDennik)() Where p.PrijemVydaj = 5).FirstOrDefault
		End If
		Polozka.ZakladZakladna = Me.ZakladZakladna
		Polozka.ZakladZnizena = Me.ZakladZnizena
        Polozka.ZakladNulova = Me.ZakladNulova
        Polozka.DphZakladna = Me.DphZakladna
		Polozka.DphZnizena = Me.DphZnizena
		Polozka.Zaklad = ZakladZakladna + ZakladZnizena + ZakladNulova
		Polozka.Dph = DphZakladna + DphZnizena
		Polozka.Polozka = 1
		' Rows for other payments are set to carry no VAT, then their VAT fields are cleared and
		' recomputed.
		If Not HotovostnaUhrada Then
			Polozka.UplatnenieDPH = eJuUplatnenieDPH.NieJeDPH
			Polozka.VynulujPoliaDPH()
			Polozka.Prepocet()
		End If
		' Only the cash row sets the saldo source and expense type before it is written to the
		' journal.
		If HotovostnaUhrada Then
			Saldo.SetZdroj(Me)
			Saldo.TypPlatby = eTypPlatbySaldo.Výdaj
			Polozka.Zapis202_3_4_DoDennika(Saldo)
		End If

		Doklad.Prepocet()

		Uhrada.OidPenaznyDennikPol = Polozka.Oid
		Uhrada.DruhDokladu = Doklad.DruhDokladu
		Uhrada.HS = Polozka.HS
		Uhrada.CisloDokladu = Doklad.CisloDokladu
		Me.DruhUctDokladu = Uhrada.DruhDokladu
		Me.HS = Uhrada.HS
		Me.CisloFa = Doklad.CisloDokladu
		Me.Saldo.CisloDokladu = Polozka.CisloDokladu
		Me.Saldo.VarSymbol = Polozka.CisloDokladu.ToString

		Return Polozka.Oid
	End Function

	''' <summary>
	''' Creates a new journal row with its own Oid and a new unfiled journal document, returns both
	''' through ByRef and caches the row in _PenaznyDennikPol102.
	''' </summary>
	Private Sub VytvorPD(ByRef Doklad As tPenaznyDennikDoklad, ByRef Polozka As tPenaznyDennik)
		Polozka = New tPenaznyDennik(Uow)
		Polozka.Oid = Guid.NewGuid
		_PenaznyDennikPol102 = Polozka

		Doklad = New tPenaznyDennikDoklad(Uow)
		Doklad.Nezaradeny = True
		Polozka.DennikDoklad = Doklad
	End Sub

	Public Overrides Sub pridajPrilohuNaZbernuFA(priloha As tPrilohaNpBase)
		' Only with the Welbenex setting, and only for a non-collective code 101 document linked
		' to a collective invoice, a copy of the attachment is added to that invoice.
		If AplikaciaDataEcoSun.SpolocneAppData.Welbenex Then
			If Typ.TypPohybu.Kod = 101 AndAlso Not TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
				If ZbernaFa Is Nothing Then Exit Sub
				Dim kopia As XPObjectObneDor = priloha.Kopia
				ZbernaFa.Prilohy.Add(kopia)
			End If
		End If
	End Sub
	Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
		MyBase.OnChanged(propertyName, oldValue, newValue)


		If AplikacnaLogikaVypnuta Then Exit Sub
		' Reacts only to real changes made while application logic is on.
		If CheckIfSameValues(oldValue, newValue) Then Exit Sub
		If propertyName = NameOf(Me.CisloKV) Then
			' VS is derived from CisloKV when VS is empty or the document is a copy; since CisloKV
			' then has a value, the VS branch below does not write back, so the two do not loop.
			If (Not DataSpolFun.MaHodnotu(Me.VS)) Or Me.JeKopia Then If DataSpolFun.MaHodnotu(Me.CisloKV) Then Me.VS = tDoklad.VytvorVS(Me.CisloKV, AplikaciaDataEcosun.Nastavenia.GlobalPu.Odstranit0zVS)
			Me.EndEdit()
		End If

		If propertyName = NameOf(Me.Dobropis) Then
			If Me.Dobropis Then Me.DatumVykaz = Me.DatumP
		End If

		If propertyName = NameOf(Me.DatumP) Then
			NastavDatumyDPH()
			Me.EndEdit()
		End If

		If propertyName = NameOf(Me.VS) Then
			If DataSpolFun.MaHodnotu(Me.VS) And Not DataSpolFun.MaHodnotu(Me.CisloKV) Then Me.CisloKV = Me.VS
			Me.EndEdit()
		End If

		If propertyName = NameOf(tDokladPE.Organizacia) Then
			Dim org As tOrganizacia = newValue
			If org IsNot Nothing Then
				Me.NastavTyp(org.TypDokladuPE)
				Me.NastavSplatnostDni(org, Me.Typ, False, Zakazka)
				Me.NastavDph68d()
				' Goes through the property setter, so the saldo receives the partner's flag as
				' well.
				Me.NedavatDoPrikazu = Me.Organizacia.NedavatDoPrikazu
				Me.EndEdit()
			End If

		End If

		If propertyName = NameOf(Me.Typ) Then
			Dim typ As tDokladTyp = newValue
			If typ IsNot Nothing Then
				Me.NastavSplatnostDni(Organizacia, typ, False, Zakazka)
				NastavUcetAnalytika()
				NastavHS(typ)
				Me.EndEdit()
			End If
		End If


		If propertyName = NameOf(Me.Zakazka) Then
			Dim zak As tPripad = CType(newValue, tPripad)
			Me.NastavSplatnostDni(Me.Organizacia, Me.Typ, False, zak)
		End If


		If propertyName = NameOf(Me.DatumV) Then
			' A zero number of due days is filled in from partner, type and order before the due
			' date is recalculated.
			If Me.SplatnostDni = 0 Then Me.NastavSplatnostDni(Organizacia, Typ, False, Zakazka)
			Me.NastavDatumSplatnosti(Me.Typ, False)
			Me.EndEdit()
		End If

		If propertyName = NameOf(Me.Datum) Then
			DatumNadobudnutia = Datum
		End If
		If propertyName = NameOf(Me.FA) Then
			' Clearing FA also clears CisloKV and VS; neither cleared value has content, so the
			' sync branches above change nothing further.
			If Me.FA = False Then
				Me.CisloKV = Nothing
				Me.VS = Nothing
			End If
		End If



	End Sub


	''' <summary>
	''' For code 102 cash types, HS comes from the type or from its cash register; when both are set
	''' and differ, the user chooses.
	''' </summary>
	Private Sub NastavHS(lNewTyp As tDokladTyp)
		If lNewTyp.TypPohybu.Kod = 102 And Not lNewTyp.BezhotovostnaPlatba Then
			If lNewTyp.Pokladna?.HS Is Nothing Then
				Me.HS = lNewTyp.HS
			ElseIf lNewTyp.HS Is Nothing Then
				Me.HS = lNewTyp.Pokladna?.HS
			Else
				If lNewTyp.HS IsNot lNewTyp.Pokladna?.HS Then
					If Info.Yn("Na type dokladu je nastavené iné HS ako v parametroch pokladne. Uplatniť HS z typu dokladu?") Then
						Me.HS = lNewTyp.HS
					Else
						Me.HS = lNewTyp.Pokladna?.HS
					End If
				Else
					Me.HS = lNewTyp.HS
				End If
			End If
		End If
	End Sub

	Protected Overrides Sub OnSaving()
		If AplikacnaLogikaVypnuta Then
			MyBase.OnSaving()
			Exit Sub
		End If

		' For documents already posted, only the VAT items are refreshed, and the cash payment and
		' OBRAREL data stay untouched.
		If BolUctovany() Then
			AktualizujDphPolozky(DatumDanPln, 0D, True)
			MyBase.OnSaving()
			Exit Sub
		End If
		If UzavretaDPHpreZmenuPoli Then
			MyBase.OnSaving()
			Exit Sub
		End If
		' Both run before the base saving so that their changes and new linked objects are in
		' place when it runs.
		AktualizujUdajeOBRAREL()
		NaplnHotovostnyPrijem102()

		MyBase.OnSaving()
	End Sub
	Private Sub AktualizujUdajeOBRAREL()
		' Runs only with the ObrarelCentrala setting.
		If Not oAplikaciaData.SpolocneAppData.ObrarelCentrala Then Exit Sub
		Dim NaplnitCisloOBJ As Boolean = CisloExternejOBJ.IsEmpty

		Dim uSBuilder As New StringBuilder
		If Me.Objednavky.Count > 0 Then
			For Each repo As tDokladOPF2FS In Me.Objednavky
				' The external order number is built only when it was empty, e.g. orders "A" and
				' "B" give "A, B, " and then "A, B" after the last separator is removed.
				If NaplnitCisloOBJ Then Me.CisloExternejOBJ += repo.Objednavka.VS_OBJ + ", "
				uSBuilder.AppendLine(repo.Objednavka.TextSpodnyText)
			Next

			Me.TextSpodny = Retazce.Text2Rtf(uSBuilder.ToString.TrimEnd())
			Me.CisloExternejOBJ = Me.CisloExternejOBJ.ReplaceLast(", ", "")
		End If

		If Me.Typ.TypPohybu.Kod = 115 Or Me.Typ.TypPohybu.Kod = 116 Then
			' The setting is wrapped in semicolons so that catalog numbers match whole entries
			' only, e.g. "B" does not match inside ";B2;".
			Dim lCisla As String = ";" + Me.Uow.AplikaciaDataEcosun.Nastavenia.GlobalOasis.ZatazenkaCesta + ";"
			Dim lColnySadzobnik As tColnySadzobnik = Nothing
			Dim lNajPol As tPolFS = Nothing
			Dim lmaximum As Decimal = 0D
			For Each pol As tPolFS In Me.Polozky
				If pol.Katalog?.ColnySadzobnik IsNot Nothing Then
					' Among items whose catalog has a customs tariff, the one with the highest
					' SpoluDPH supplies the tariff, which then goes to the last item listed in the
					' setting.
					If pol.SpoluDPH > lmaximum Then
						lmaximum = pol.SpoluDPH
						lColnySadzobnik = pol.Katalog?.ColnySadzobnik
					End If
				Else
					If lCisla.Contains(";" + pol.Katalog?.Cislo + ";") Then lNajPol = pol
				End If
			Next
			If lNajPol IsNot Nothing Then
				lNajPol.IntrastatColnySadzobnik = lColnySadzobnik
			End If
		End If

	End Sub

	Public Overrides Sub Prepocet()
		' Only credit notes keep a reference to the original invoice on their items.
		If Not Me.Dobropis Then
			For Each pol As tPolFS In Me.Polozky
				pol.CisloPovodnejFA = ""
			Next
		End If


		MyBase.Prepocet()
	End Sub
	Public Overrides Function NastavDph68d(Optional pZmenaOrganizacie As Boolean = False) As Boolean

		' When the base accepts the change, a partner with PlatnyParagraf68d switches the flag on
		' but never switches it off.
		If MyBase.NastavDph68d(pZmenaOrganizacie) Then
			If Organizacia IsNot Nothing Then
				If Not Dph68d Then
					Dph68d = Organizacia.PlatnyParagraf68d
				End If
			End If
			Return True
		Else
			Return False
		End If
	End Function

	Public Overrides Sub MaOpravnenieNaDeleteZapis()
		MyBase.MaOpravnenieNaDeleteZapis()
		' Besides the base rights, changing or deleting also checks the right to edit outside the
		' system date under this key.
		OpravnenieMimoSystemovyDatum("FENREVEL_OpravaMimoDatumVystaveniaPE")
	End Sub

End Class
