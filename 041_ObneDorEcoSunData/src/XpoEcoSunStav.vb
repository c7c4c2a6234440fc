Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' NonPersistent on an XPO class means the class gets no table of its own. The persistent
''' properties declared here are stored with each concrete descendant, and each descendant must also
''' implement GetKatalog.
''' </summary>
<NonPersistent()>
Public MustInherit Class XpoEcoSunStav
	Inherits Data.XpoEcoSunRocna


#Region "Public Constants"

	''' <summary>
	''' The STR_ constants are the captions handed to GroupField on the property blocks below.
	''' Several share the text before the bar, such as "Príjem" and "Výdaj", so a change to that
	''' shared part has to be repeated in every constant that carries it.
	''' </summary>
	Public Const STR_ON As String = "Obstarávacie náklady"

	Public Const STR_PEvMJ As String = "Príjem|Príjem externý (MJ)"
	Public Const STR_PEvHod As String = "Príjem|Príjem externý (hodnota)"

	Public Const STR_PIvMJ As String = "Príjem|Príjem interný (MJ)"

	Public Const STR_PIOPvMJ As String = "Príjem|Príjem int.OPC (MJ)"
	Public Const STR_PIOPvHod As String = "Príjem|Príjem int.OPC (hodnota)"

	Public Const STR_Prijem As String = "Príjem"

	Public Const STR_VEvMJ As String = "Výdaj|Výdaj externý (MJ)"
	Public Const STR_VEvHod As String = "Výdaj|Výdaj externý (hodnota)"
	Public Const STR_VEvSkl As String = "Výdaj|Výdaj externý (skl.hodnota)"
	Public Const STR_PEvSkl As String = "Príjem|Príjem externý (skl.hodnota)"
	Public Const STR_VEvTrzba As String = "Výdaj|Výdaj externý (trzba)"

	Public Const STR_VIvMJ As String = "Výdaj|Výdaj interný (MJ)"

	Public Const STR_Vydaj As String = "Výdaj"

	Public Const STR_Stav As String = "Stav|Stav"
	Public Const STR_Hodnota_PocStav As String = "Stav|Počiatočný stav"


	''' <summary>
	''' Besides grouping, this text is the name prefix that the Marza property near the end passes
	''' to DajStlpecZaObdobie, so it must keep matching the property names Marza01..Marza12.
	''' </summary>
	Public Const STR_Marza As String = "Marza"


	''' <summary>
	''' This text also serves as the alias name that the Hodnota property evaluates, so it must stay
	''' equal to that property's name, besides being the group caption of the A and B valuation
	''' blocks.
	''' </summary>
	Public Const STR_Hodnota As String = "Hodnota"

	''' <summary>
	''' These three captions group the period-dependent properties at the end of the class, whose
	''' values follow the month chosen in ParamObjekt rather than a fixed month.
	''' </summary>
	Public Const STR_AktualneHodnotyMJ As String = "Aktuálne hodnoty v období|MJ"
	Public Const STR_AktualneHodnotyHodnoty As String = "Aktuálne hodnoty v období|Hodnoty"
	Public Const STR_AktualneHodnotyCeny As String = "Aktuálne hodnoty v období|Ceny"

	Public Const STR_Varianty As String = "Varianty"


#End Region

#Region "VAlues for sorting in WinGrid"

	''' <summary>
	''' Public fields of an XPO class are persisted by default, so each of these in-memory flags
	''' carries NonPersistent. The constructor sets all three to False.
	''' </summary>
	<NonPersistent()>
	Public ZmenaZEditForm As Boolean
	<NonPersistent()>
	Public BeziPrepocet As Boolean
	''' <summary>
	''' Set by ReloadZaznamPreAktualizaciuStavu after its first reload, so later calls on the same
	''' instance return at once; no shown code sets it back to False.
	''' </summary>
	<NonPersistent()>
	Public Reloaded As Boolean
#End Region

	Private _propertyName As Object

	''' <summary>
	''' Supplies the catalog object whose monthly purchase prices CenaPriem00..CenaPriem12
	''' VypocetMarze multiplies with quantities; each concrete descendant decides which object that
	''' is.
	''' </summary>
	Public MustOverride ReadOnly Property GetKatalog As tKatalog


	''' <summary>
	''' Takes the application's own unit-of-work type rather than a plain XPO session; ParamObjekt
	''' later casts Session back to this type.
	''' </summary>
	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)

		ZmenaZEditForm = False
		BeziPrepocet = False
		Reloaded = False
	End Sub

	''' <summary>
	''' Brings this object's in-memory values back to the stored state once per instance before a
	''' stock update. Uow.Reload runs while the optimistic-locking read behaviour is ReloadObject,
	''' SetModified then marks the object dirty so the next commit writes it, and the previous
	''' behaviour is restored for the rest of the unit of work.
	''' </summary>
	Public Sub ReloadZaznamPreAktualizaciuStavu()
		If Reloaded Then
			Exit Sub
		End If

		' The unit-of-work-wide setting is saved here so that it differs from its normal value
		' only for this one reload.
		Dim saveOLRB As OptimisticLockingReadBehavior = Uow.OptimisticLockingReadBehavior
		Uow.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.ReloadObject
		' With ReloadObject in effect, Reload replaces the loaded values of this object with those
		' stored in the database, including the monthly buckets that the update will rebuild.
		Uow.Reload(Me)
		' Reload leaves the object unchanged in the unit of work's eyes. Marking it modified makes
		' the recalculated buckets part of the next commit even if no setter detects a change.
		SetModified()
		Uow.OptimisticLockingReadBehavior = saveOLRB
		' The flag is set only after the old read behaviour has been put back, so a second call
		' neither reloads again nor touches the setting.
		Reloaded = True

	End Sub

	''' <summary>
	''' Rebuilds all monthly movement buckets from summary rows. Existing values are zeroed first,
	''' so calling it twice with the same rows gives the same result instead of doubled sums. Each
	''' PolSum row carries a movement type Tpoh, a month ObdobieMesiac and the flags FA and DL. DL
	''' rows feed quantities and values, and FA rows on external issues feed sales. Every row is
	''' added with eOperacia.Plus and with AjDennyVydaj False, so VydajDenny stays as it was.
	''' </summary>
	Public Sub AktualizujStav(ByVal polozky As IQueryable(Of PolSum))
		' WriteLog is switched off before the many field writes below, and it is still False when
		' the method ends.
		WriteLog = False

		' Zeroing first is what makes the rebuild repeatable. Stav00, the 00 valuations,
		' VydajDenny and Marza01..Marza12 are outside the reset and keep their values.
		VynulujStav()

		Dim aktualizovatCeny As Boolean
		aktualizovatCeny = polozky.Count = 0

		' Every call below only adds to a monthly field, so the order of the rows does not change
		' the totals. Each AktualizujPoliaStavu call still re-runs the full twelve-month
		' roll-forward, once per DL row.
		For Each polozka As PolSum In polozky
			Select Case polozka.Tpoh
				' An external issue row can be both FA and DL. FA adds its net amount
				' SumVydajBezDPH to the Trzba field of its month, and DL books the quantity
				' SumVydaj into VE and the same net amount into SumaVE.
				Case eTpoh.VE
					If polozka.FA Then
						AktualizujPoliaTrzby(polozka.Tpoh, polozka.SumVydajBezDPH, polozka.ObdobieMesiac, eOperacia.Plus, False)
						aktualizovatCeny = True
					End If
					If polozka.DL Then

						' ObstNakl is 0 for issues, and PIOP is False because the flag only
						' matters for internal receipts.
						AktualizujPoliaStavu(polozka.Tpoh, polozka.SumVydaj, polozka.SumVydajBezDPH, 0, polozka.ObdobieMesiac, eOperacia.Plus, False, False, polozka.NezavislaPriemCena)
					End If
				' Internal issues move quantity only: Hodnota and ObstNakl are passed as 0, and VI
				' has no value field to receive them.
				Case eTpoh.VI
					If polozka.DL Then
						AktualizujPoliaStavu(polozka.Tpoh, polozka.SumVydaj, 0, 0, polozka.ObdobieMesiac, eOperacia.Plus, False, False, polozka.NezavislaPriemCena)
					End If
				' For external receipts only DL rows reach the buckets, and an FA-only receipt row
				' changes no field here. A DL row books SumPrijem into PE, SumPrijemBezDPH into
				' SumaPE and SumON into ON of its month.
				Case eTpoh.PE
					If polozka.FA Then
						aktualizovatCeny = True
					End If
					If polozka.DL Then
						AktualizujPoliaStavu(polozka.Tpoh, polozka.SumPrijem, polozka.SumPrijemBezDPH, polozka.SumON, polozka.ObdobieMesiac, eOperacia.Plus, False, False, polozka.NezavislaPriemCena)
					End If
				' The row's PIOP flag picks the target. With the flag, the quantity goes to PIOP
				' and the net value to SumaPIOP. Without it, only PI receives the quantity and
				' SumPrijemBezDPH is dropped.
				Case eTpoh.PI
					If polozka.DL Then
						AktualizujPoliaStavu(polozka.Tpoh, polozka.SumPrijem, polozka.SumPrijemBezDPH, 0, polozka.ObdobieMesiac, eOperacia.Plus, polozka.PIOP, False, polozka.NezavislaPriemCena)
					End If
			End Select
		Next

		' Runs the roll-forward once more so that Stav01..Stav12, Prijem and Vydaj are correct
		' even when the query returned no rows and AktualizujPoliaStavu never ran.
		AktualizujStav()

		' The persisted recalculation marker is cleared only after buckets and balances are
		' rebuilt. VypocetMarze is not called here, so A_Hodnota01..12 and B_Hodnota01..12 stay at
		' the zero VynulujStav gave them, and Marza keeps its old values, until it runs.
		TrebaPrepocet = False
	End Sub

	''' <summary>
	''' Adjusts the daily issue quantity that the Stav alias subtracts from Stav12. The underlying
	''' numeric value of the eOperacia member is the multiplier, so the values of Plus and Mínus
	''' decide the sign of the change.
	''' </summary>
	Public Sub AktualizujDennyVydaj(ByVal Vydaj As Decimal, ByVal Operacia As eOperacia)
		VydajDenny += Operacia * Vydaj
	End Sub

	''' <summary>
	''' Adds or removes one movement in the bucket of month Obdobie and then re-runs the
	''' roll-forward. Obdobie must be 1 to 12, the only months for which PE, VE, PI, PIOP, VI and
	''' their value fields are declared. Pohyb is the quantity, Hodnota the money value and ObstNakl
	''' the acquisition cost; tpoh and PIOP decide which of the three are stored. Being Overridable,
	''' descendants can replace it.
	''' </summary>
	Public Overridable Sub AktualizujPoliaStavu(ByVal tpoh As eTpoh, ByVal Pohyb As Decimal, ByVal Hodnota As Decimal, ByVal ObstNakl As Decimal, ByVal Obdobie As Integer, ByVal Operacia As eOperacia, ByVal PIOP As Boolean, ByVal AjDennyVydaj As Boolean, ByVal NezavislaPriemCena As Boolean)
		' Despite the names, Pole receives the money value Hodnota and PoleHodn receives the
		' quantity Pohyb. Each stays empty when tpoh has no such field, and the empty-string
		' checks below then skip it.
		Dim Pole As String = String.Empty
		Dim PoleHodn As String = String.Empty
		Dim PoleON As String = String.Empty

		Select Case tpoh
			Case eTpoh.PE
				' Right keeps the last two characters of the zero-padded month. Obdobie 3 gives
				' "003" and then "03", so the names become PE03, SumaPE03 and ON03; Obdobie 11
				' gives "0011" and then "11".
				PoleHodn = String.Format("PE{0}", Right("00" & Obdobie.ToString, 2))
				Pole = String.Format("SumaPE{0}", Right("00" & Obdobie.ToString, 2))
				' Only external receipts carry an acquisition cost, so ON is the one field that no
				' other tpoh fills.
				PoleON = String.Format("ON{0}", Right("00" & Obdobie.ToString, 2))
			Case eTpoh.PI
				' Internal receipts split on PIOP. Flagged ones have both a quantity field and a
				' value field SumaPIOP; plain ones have only PI, so their Hodnota is ignored.
				If PIOP Then
					PoleHodn = String.Format("PIOP{0}", Right("00" & Obdobie.ToString, 2))
					Pole = String.Format("SumaPIOP{0}", Right("00" & Obdobie.ToString, 2))

				Else
					PoleHodn = String.Format("PI{0}", Right("00" & Obdobie.ToString, 2))
				End If
			Case eTpoh.VE
				' External issues get a quantity and a value field but no acquisition cost, so
				' ObstNakl passed with VE is ignored.
				PoleHodn = String.Format("VE{0}", Right("00" & Obdobie.ToString, 2))
				Pole = String.Format("SumaVE{0}", Right("00" & Obdobie.ToString, 2))
			Case eTpoh.VI
				' Internal issues record quantity only; Hodnota and ObstNakl are ignored for VI.
				PoleHodn = String.Format("VI{0}", Right("00" & Obdobie.ToString, 2))
		End Select

		' Each of the three writes reads the current value by name, adds Operacia times the amount
		' and writes it back. Each is skipped when ZapisatHodnotu refuses; the check gets the same
		' arguments every time, so all three writes are either made or skipped together.
		If Not String.IsNullOrEmpty(PoleON) Then
			If ZapisatHodnotu(NezavislaPriemCena, tpoh, PIOP) Then SetMemberValue(PoleON, GetMemberValue(PoleON) + Operacia * ObstNakl)
		End If

		If Not String.IsNullOrEmpty(Pole) Then

			' With Operacia Plus and Hodnota 12.50 on month 3, SumaPE03 grows by 12.50. The same
			' call with Mínus takes the 12.50 back, which is how a booked movement is reversed.
			If ZapisatHodnotu(NezavislaPriemCena, tpoh, PIOP) Then SetMemberValue(Pole, GetMemberValue(Pole) + Operacia * Hodnota)
		End If

		If Not String.IsNullOrEmpty(PoleHodn) Then

			' The quantity write is the one the balance depends on: AktualizujStav reads PE, PI,
			' PIOP, VE and VI and ignores every value field.
			If ZapisatHodnotu(NezavislaPriemCena, tpoh, PIOP) Then SetMemberValue(PoleHodn, GetMemberValue(PoleHodn) + Operacia * Pohyb)

		End If

		' Runs even when ZapisatHodnotu blocked all writes, so the Stav fields, Prijem and Vydaj
		' are recomputed after every call, at the cost of a full twelve-month pass per movement.
		AktualizujStav()

		' When requested, the same quantity is applied to VydajDenny with the opposite operation,
		' for every tpoh, receipts included. If Plus and Mínus carry the values 1 and -1, an issue
		' of 5 booked with Plus lowers Stav12 by 5 and VydajDenny by 5, which leaves the Stav
		' alias (Stav12 minus VydajDenny) unchanged.
		If AjDennyVydaj Then
			Dim opacnaOperacia As eOperacia
			Select Case Operacia
				Case eOperacia.Mínus
					opacnaOperacia = eOperacia.Plus
				Case eOperacia.Plus
					opacnaOperacia = eOperacia.Mínus
			End Select
			AktualizujDennyVydaj(Pohyb, opacnaOperacia)
		End If

	End Sub

	''' <summary>
	''' Decides whether AktualizujPoliaStavu may write a movement. Only a tKatalog record receiving
	''' a movement flagged NezavislaPriemCena is refused; every other combination returns True, and
	''' tpoh and piop do not affect the answer.
	''' </summary>
	Private Function ZapisatHodnotu(ByVal NezavislaPriemCena As Boolean, ByVal tpoh As eTpoh, ByVal piop As Boolean) As Boolean
		If TypeOf Me Is tKatalog And NezavislaPriemCena Then
			Return False
		End If

		Return True
	End Function

	''' <summary>
	''' Adds Operacia times Hodnota to the sales field of month Obdobie; Obdobie 7 targets Trzba07.
	''' Unlike AktualizujPoliaStavu it does not consult ZapisatHodnotu and does not re-run the
	''' roll-forward, and its tpoh and PIOP parameters are not used.
	''' </summary>
	Public Sub AktualizujPoliaTrzby(ByVal tpoh As eTpoh, ByVal Hodnota As Decimal, ByVal Obdobie As Integer, ByVal Operacia As eOperacia, ByVal PIOP As Boolean)
		Dim Pole As String = String.Empty

		Pole = String.Format("Trzba{0}", Right("00" & Obdobie.ToString, 2))

		If Not String.IsNullOrEmpty(Pole) Then SetMemberValue(Pole, GetMemberValue(Pole) + Operacia * Hodnota)

	End Sub


	''' <summary>
	''' Rolls the opening balance Stav00 forward month by month. Each month first receives a third
	''' of its quarter's correction, then adds PE, PI and PIOP and subtracts VE and VI, and the
	''' running total is written to Stav01..Stav12. Along the way it totals receipts into Prijem and
	''' issues into Vydaj, and it returns the balance after month 12, which equals the new Stav12.
	''' Only quantity fields are read; money values play no part.
	''' </summary>
	Public Overridable Function AktualizujStav() As Decimal
		' Pohyb collects receipts and Hodnota collects issues. Both are quantities, whatever their
		' names suggest.
		Dim Pohyb As Decimal
		Dim Hodnota As Decimal
		' The walk starts from the stored opening balance, which nothing in this class computes;
		' it must be set before the roll-forward runs.
		Dim Stav As Decimal = Me.Stav00

		Hodnota = 0
		Pohyb = 0

		' Months must be processed in ascending order because each Stav value builds on the one
		' before it.
		For i As Integer = 1 To 12
			'korekcia ak existuje
			Select Case i
				' Each quarter's correction is read once per month and spread evenly over its
				' three months: Stav00 10 with Korekcia 3 starts month 1 from 11 before movements.
				' A correction not divisible by three leaves a small decimal remainder; 10 gives
				' three steps of 3.3333333333333333333333333333.
				Case 1 To 3
					Stav += Me.Korekcia / 3
				Case 4 To 6
					Stav += Me.Korekcia2 / 3
				Case 7 To 9
					Stav += Me.Korekcia3 / 3
				Case 10 To 12
					Stav += Me.Korekcia4 / 3
			End Select

			' The names use the same two-digit rule as elsewhere, so month 1 reads PE01, VE01,
			' PI01, PIOP01 and VI01 and writes Stav01.
			Dim StavPole As String = String.Format("Stav{0}", Right("00" & i.ToString, 2))
			Dim PE As String = String.Format("PE{0}", Right("00" & i.ToString, 2))
			Dim VE As String = String.Format("VE{0}", Right("00" & i.ToString, 2))
			Dim PI As String = String.Format("PI{0}", Right("00" & i.ToString, 2))
			Dim PIOP As String = String.Format("PIOP{0}", Right("00" & i.ToString, 2))
			Dim VI As String = String.Format("VI{0}", Right("00" & i.ToString, 2))

			'stav
			Stav = Stav + CType(GetMemberValue(PE), Decimal) + CType(GetMemberValue(PI), Decimal) + CType(GetMemberValue(PIOP), Decimal) - CType(GetMemberValue(VE), Decimal) - CType(GetMemberValue(VI), Decimal)

			' Pohyb and Hodnota add the same monthly fields as the balance but leave out the
			' corrections, so Prijem minus Vydaj differs from Stav12 minus Stav00 by the four
			' quarterly corrections together.
			Pohyb = Pohyb + CType(GetMemberValue(PE), Decimal) + CType(GetMemberValue(PI), Decimal) + CType(GetMemberValue(PIOP), Decimal)
			Hodnota = Hodnota + CType(GetMemberValue(VE), Decimal) + CType(GetMemberValue(VI), Decimal)
			' Worked month: Stav00 10, Korekcia 3, PE01 5, VE01 2 and all other fields 0 give
			' Stav01 = 10 + 1 + 5 - 2 = 14, Pohyb 5 and Hodnota 2.
			SetMemberValue(StavPole, Stav)
		Next
		' These setters store the yearly totals. AktualizujPrijem and AktualizujVydaj compute the
		' same two numbers without storing them.
		Prijem = Pohyb
		Vydaj = Hodnota

		' The returned value is the final running total, the same number just written to Stav12.
		Return Stav
	End Function

	''' <summary>
	''' The base class returns zero for all four quarterly corrections, so the roll-forward is pure
	''' movements unless a descendant overrides them. The value is read afresh for each of the three
	''' months of its quarter, so an override should return the same number on every call.
	''' </summary>
	Public Overridable Function Korekcia() As Decimal
		Return 0
	End Function
	''' <summary>
	''' Correction for months 4 to 6, added a third at a time.
	''' </summary>
	Public Overridable Function Korekcia2() As Decimal
		Return 0
	End Function
	''' <summary>
	''' Correction for months 7 to 9, added a third at a time.
	''' </summary>
	Public Overridable Function Korekcia3() As Decimal
		Return 0
	End Function
	''' <summary>
	''' Correction for months 10 to 12, added a third at a time.
	''' </summary>
	Public Overridable Function Korekcia4() As Decimal
		Return 0
	End Function

	''' <summary>
	''' Names of the persisted corrections that subclasses keep (tKartaStavOrganizacia), for
	''' binding editors to them.
	''' </summary>
	Public Const PropNameKorekciaStavu As String = "KorekciaStavu"
	Public Const PropNameKorekciaStavu2 As String = "KorekciaStavu2"
	Public Const PropNameKorekciaStavu3 As String = "KorekciaStavu3"
	Public Const PropNameKorekciaStavu4 As String = "KorekciaStavu4"

	''' <summary>
	''' Returns the year's issue quantity, VE plus VI over months 1 to 12, without writing any
	''' field. The result equals what AktualizujStav stores in Vydaj.
	''' </summary>
	Public Overridable Function AktualizujVydaj() As Decimal

		Dim VEField As String
		Dim VIField As String
		Dim Vydaj As Decimal = 0
		For i As Integer = 1 To 12
			VEField = String.Format("VE{0}", Right("00" & i.ToString, 2))
			VIField = String.Format("VI{0}", Right("00" & i.ToString, 2))

			' Values are read by name as Object and converted to Decimal, so each month's VE and
			' VI must be present on the object.
			Vydaj += CType(GetMemberValue(VEField), Decimal) + CType(GetMemberValue(VIField), Decimal)

		Next

		Return Vydaj
	End Function
	''' <summary>
	''' Returns the year's receipt quantity, PE plus PI plus PIOP over months 1 to 12, without
	''' writing any field. The result equals what AktualizujStav stores in Prijem.
	''' </summary>
	Public Overridable Function AktualizujPrijem() As Decimal

		Dim PEField As String
		Dim PIField As String
		Dim PIOPField As String

		Dim Prijem As Decimal = 0
		For i As Integer = 1 To 12
			PEField = String.Format("PE{0}", Right("00" & i.ToString, 2))
			PIField = String.Format("PI{0}", Right("00" & i.ToString, 2))
			PIOPField = String.Format("PIOP{0}", Right("00" & i.ToString, 2))

			Prijem += CType(GetMemberValue(PEField), Decimal) + CType(GetMemberValue(PIField), Decimal) + CType(GetMemberValue(PIOPField), Decimal)

		Next

		Return Prijem
	End Function


	''' <summary>
	''' Sets every bucket of months 01 to 12 to zero: balances, all quantity, value and cost fields,
	''' sales and both valuations. For tKatalog records it also zeroes the monthly prices CenaPriem
	''' and CenaPriemBezON. Stav00, A_Hodnota00, B_Hodnota00, VydajDenny, Prijem, Vydaj and
	''' Marza01..Marza12 are left untouched.
	''' </summary>
	Public Overridable Sub VynulujStav()


		Dim StavPole As String
		Dim PEField As String
		Dim PIField As String
		Dim PIOPField As String
		Dim VEField As String
		Dim VIField As String
		Dim ONField As String
		Dim SumaPEField As String
		Dim SumaVEField As String
		Dim SumaPIOPField As String
		Dim Trzba As String
		Dim A_Hodnota As String
		Dim B_Hodnota As String
		' The two price names start empty and get filled only for tKatalog records, matching the
		' guarded writes further down.
		Dim CenaPriem As String = ""
		Dim CenaPriemBezON As String = ""


		' One pass per month builds all names with the two-digit suffix, so month 1 resets Stav01,
		' PE01, ON01 and so on.
		For i As Integer = 1 To 12
			StavPole = String.Format("Stav{0}", Right("00" & i.ToString, 2))
			PEField = String.Format("PE{0}", Right("00" & i.ToString, 2))
			ONField = String.Format("ON{0}", Right("00" & i.ToString, 2))
			VEField = String.Format("VE{0}", Right("00" & i.ToString, 2))
			PIField = String.Format("PI{0}", Right("00" & i.ToString, 2))
			PIOPField = String.Format("PIOP{0}", Right("00" & i.ToString, 2))
			VIField = String.Format("VI{0}", Right("00" & i.ToString, 2))

			SumaPEField = String.Format("SumaPE{0}", Right("00" & i.ToString, 2))
			SumaVEField = String.Format("SumaVE{0}", Right("00" & i.ToString, 2))
			SumaPIOPField = String.Format("SumaPIOP{0}", Right("00" & i.ToString, 2))

			Trzba = String.Format("Trzba{0}", Right("00" & i.ToString, 2))
			A_Hodnota = String.Format("A_Hodnota{0}", Right("00" & i.ToString, 2))
			B_Hodnota = String.Format("B_Hodnota{0}", Right("00" & i.ToString, 2))

			' The monthly price fields are read from and written on tKatalog objects only, so
			' other descendants get neither these names nor the writes below.
			If TypeOf Me Is tKatalog Then
				CenaPriem = String.Format("CenaPriem{0}", Right("00" & i.ToString, 2))
				CenaPriemBezON = String.Format("CenaPriemBezON{0}", Right("00" & i.ToString, 2))
			End If

			' Every reset goes through SetMemberValue by name, so a renamed property is not caught
			' by the compiler.
			SetMemberValue(StavPole, 0D)
			SetMemberValue(PEField, 0D)
			SetMemberValue(ONField, 0D)
			SetMemberValue(VEField, 0D)
			SetMemberValue(PIField, 0D)
			SetMemberValue(PIOPField, 0D)
			SetMemberValue(VIField, 0D)

			' The value fields are cleared together with their quantities, so a rebuild cannot mix
			' a new quantity with an old value.
			SetMemberValue(SumaPEField, 0D)
			SetMemberValue(SumaVEField, 0D)
			SetMemberValue(SumaPIOPField, 0D)

			SetMemberValue(Trzba, 0D)
			' A and B are cleared here but refilled only by VypocetMarze; between a rebuild and
			' that call both read 0.
			SetMemberValue(A_Hodnota, 0D)
			SetMemberValue(B_Hodnota, 0D)

			' Same guard as above: the price fields are written only on tKatalog records.
			If TypeOf Me Is tKatalog Then
				SetMemberValue(CenaPriem, 0D)
				SetMemberValue(CenaPriemBezON, 0D)
			End If
		Next

	End Sub

	''' <summary>
	''' Values stock in two ways and computes a monthly margin, using the purchase price CenaPriem
	''' of each month from GetKatalog. A_Hodnota is the month's closing quantity times that price.
	''' B_Hodnota is a running value: it starts from A_Hodnota00 and each month adds received values
	''' plus price-valued internal receipts and issues. Marza is sales minus the VE quantity at that
	''' price. The method reads the Stav and movement fields, so it must run after AktualizujStav,
	''' and it always returns eVysledokPrepoctu.OK.
	''' </summary>
	Public Function VypocetMarze() As eVysledokPrepoctu

		Dim NA_Hodnot As Decimal = 0
		Dim NB_Hodnota As Decimal = 0
		Dim MP_Hodnota As Decimal = 0
		Dim MP_VEH As Decimal = 0
		Dim cena As Decimal = 0

		'Prepocita A B a Marzu
		A_Hodnota00 = GetKatalog.CenaPriem00 * Stav00
		B_Hodnota00 = A_Hodnota00
		' Months must run upward because B of month obd is built on B of month obd - 1. For obd 1
		' the previous name is B_Hodnota00, set just above.
		For obd As Integer = 1 To 12 Step 1

			Dim PoleStav As String = String.Format("Stav{0}", Right("00" & obd.ToString, 2))
			Dim PolePE As String = String.Format("PE{0}", Right("00" & obd.ToString, 2))
			Dim PolePIOP As String = String.Format("PIOP{0}", Right("00" & obd.ToString, 2))
			Dim PoleVE As String = String.Format("VE{0}", Right("00" & obd.ToString, 2))
			Dim PoleVI As String = String.Format("VI{0}", Right("00" & obd.ToString, 2))
			Dim PolePI As String = String.Format("PI{0}", Right("00" & obd.ToString, 2))
			Dim PoleON As String = String.Format("ON{0}", Right("00" & obd.ToString, 2))

			Dim PoleSumaPE As String = String.Format("SumaPE{0}", Right("00" & obd.ToString, 2))
			Dim PoleSumaPIOP As String = String.Format("SumaPIOP{0}", Right("00" & obd.ToString, 2))

			' Only the catalog's price names are read from GetKatalog; every other name refers to
			' this record.
			Dim PoleCenaPriem As String = String.Format("CenaPriem{0}", Right("00" & obd.ToString, 2))
			Dim Pole_A_Hodnota As String = String.Format("A_Hodnota{0}", Right("00" & obd.ToString, 2))
			Dim Pole_B_Hodnota As String = String.Format("B_Hodnota{0}", Right("00" & obd.ToString, 2))
			Dim Pole_A_Hodnota_minus_1 As String = String.Format("A_Hodnota{0}", Right("00" & (obd - 1).ToString, 2))
			Dim Pole_B_Hodnota_minus_1 As String = String.Format("B_Hodnota{0}", Right("00" & (obd - 1).ToString, 2))
			Dim PoleMarza As String = String.Format("Marza{0}", Right("00" & obd.ToString, 2))
			Dim PoleTrzba As String = String.Format("Trzba{0}", Right("00" & obd.ToString, 2))

			' The month's price is taken from the catalog object by name, so that object must
			' expose CenaPriem01..CenaPriem12, and a missing price value converts to 0.
			cena = CType(GetKatalog.GetMemberValue(PoleCenaPriem), Decimal)

			' A is stock times price and does not depend on earlier months: Stav01 14 at price 2.5
			' gives A_Hodnota01 35.
			NA_Hodnot = CType(GetMemberValue(PoleStav), Decimal) * cena
			SetMemberValue(Pole_A_Hodnota, NA_Hodnot)

			' MP adds what came in at its own recorded value (SumaPE, ON, SumaPIOP), and values
			' plain internal receipts and all issues at the month's catalog price; PE and PIOP
			' quantities therefore enter only through their values. Example: SumaPE01 12.5, ON01
			' 1, SumaPIOP01 0, PI01 0, VE01 2, VI01 0 and price 2.5 give 12.5 + 1 + 0 + 2.5 * (0 -
			' 2 - 0) = 8.5.
			MP_Hodnota = CType(GetMemberValue(PoleSumaPE), Decimal) + CType(GetMemberValue(PoleON), Decimal) + CType(GetMemberValue(PoleSumaPIOP), Decimal) + (cena * (CType(GetMemberValue(PolePI), Decimal) - CType(GetMemberValue(PoleVE), Decimal) - CType(GetMemberValue(PoleVI), Decimal)))

			' Continuing the example, B_Hodnota00 20 plus 8.5 gives B_Hodnota01 28.5, so
			' RozdielAB_01 becomes 35 - 28.5 = 6.5. Any change in an early month carries into
			' every later B.
			NB_Hodnota = CType(GetMemberValue(Pole_B_Hodnota_minus_1), Decimal) + MP_Hodnota

			' The new B is written before the next month runs, because that month reads it as its
			' previous value.
			SetMemberValue(Pole_B_Hodnota, NB_Hodnota)

			' The month's margin is sales minus the VE quantity at the catalog price: Trzba01 8
			' minus 2 * 2.5 gives Marza01 3. VI issues and receipt values do not affect it.
			MP_VEH = CType(GetMemberValue(PoleTrzba), Decimal) - (CType(GetMemberValue(PoleVE), Decimal) * cena)
			SetMemberValue(PoleMarza, MP_VEH)

		Next

		' No branch in the loop produces another result, so callers always receive OK.
		Return eVysledokPrepoctu.OK

	End Function

	''' <summary>
	''' Checks one sale price against the allowed range from warehouse settings and returns a pair.
	''' The pair is False with a Slovak message when the price lies outside the range, otherwise
	''' True with empty text. novaCena is the price to check; 0 means the stored value of the
	''' property named propertyNameCena is used instead. A price that is still 0 is never rejected,
	''' and nothing is checked unless the application-wide Dates switch is on.
	''' </summary>
	Public Function JeCenaVPovolenomRozsahu(ByVal propertyNameCena As String, Optional ByVal novaCena As Decimal = 0D) As (Boolean, String)

		Dim katStav As tKarta = Nothing
		Dim katalog As tKatalog = Nothing

		Dim cenaOD As Decimal
		Dim cenaDO As Decimal
		' Starts as allowed; only the two bound tests below can turn it off, so every skipped path
		' ends with True.
		Dim maCenuVPovolenomRozsahu As Boolean = True
		Dim strMsg As String = String.Empty

		' With the Dates switch off, the method returns True and an empty string without reading
		' any price.
		If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dates Then

			' The full type name of the concrete object decides which branch applies; jeKatalog
			' starts True and is changed only for a card in a Neviazany warehouse.
			Dim typeName As String = Me.GetType.ToString
			Dim jeKatalog As Boolean = True

			' The types are told apart by a substring of the full type name, so any type whose
			' full name contains tKarta's full name also enters this branch and is cast to tKarta.
			If typeName.Contains(GetType(tKarta).ToString) Then

				katStav = CType(Me, tKarta)

				' A card in a Neviazany warehouse takes its range straight from that warehouse;
				' any other card uses the range derived from the whole catalog it belongs to.
				If katStav.Sklad.Neviazany Then
					jeKatalog = False
				Else
					jeKatalog = True
					katalog = katStav.Katalog
				End If

			ElseIf typeName.Contains(GetType(tKatalog).ToString) Then

				' A catalog record derives its range from its own warehouse cards.
				katalog = CType(Me, tKatalog)
				jeKatalog = True

			End If

			If jeKatalog Then
				' The catalog's SkladoveKarty collection is enumerated as tKarta items. Cards in
				' Neviazany warehouses are excluded from both bounds by the two queries below.
				Dim karty As IEnumerable(Of tKarta) = CType(katalog.SkladoveKarty, IEnumerable).Cast(Of tKarta)()

				' The lower bound is the largest non-zero PredajneCenyOd among bound warehouses
				' and the upper bound is the smallest non-zero PredajneCenyDo, the narrowest range
				' all of them allow. Od values 10, 0 and 12 with Do values 50 and 40 give 12 to
				' 40.
				Dim ceny As IEnumerable(Of Decimal) = From k As tKarta In karty
													  Where Not k.Sklad.Neviazany AndAlso k.Sklad.PredajneCenyOd <> 0
													  Select k.Sklad.PredajneCenyOd
				' Any is checked first because Max on an empty sequence would throw; with no
				' non-zero value the bound stays 0, which the checks below treat as an open side.
				If ceny.Any Then cenaOD = ceny.Max

				ceny = From k As tKarta In karty
					   Where Not k.Sklad.Neviazany AndAlso k.Sklad.PredajneCenyDo <> 0
					   Select k.Sklad.PredajneCenyDo
				' Same rule for the upper bound: Min only when a value exists, otherwise 0 and no
				' upper limit.
				If ceny.Any Then cenaDO = ceny.Min

			Else
				' Single-warehouse case: both bounds are copied as they are, and a 0 again leaves
				' that side open.
				cenaOD = katStav.Sklad.PredajneCenyOd
				cenaDO = katStav.Sklad.PredajneCenyDo
			End If

			' Strips cena, bez, dph and neviazana from the lower-cased property name to get the
			' price's key in the settings. Cena1BezDPH becomes cena1bezdph and then 1, so the
			' setting read is CharakterCeny1.
			Dim nazovCeny As String = propertyNameCena.ToLower.Replace("cena", "").Replace("bez", "").Replace("dph", "").Replace("neviazana", "")

			' The character of that price comes from the global settings by a built name, so each
			' checked price property needs a matching CharakterCeny setting.
			Dim charCena As eCharakterCeny = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GetMemberValue($"CharakterCeny{nazovCeny}")
			' The property counts as wholesale when its name contains bezdph in any letter case;
			' every other name counts as retail.
			Dim charCenaParam As eCharakterCeny = If(propertyNameCena.ToLower.Contains("bezdph"), eCharakterCeny.Veľkoobchodná, eCharakterCeny.Maloobchodná)

			Dim charCenaKombinovana As Boolean = charCena = eCharakterCeny.Kombinovaná
			Dim jeCenaMOaZadanaJeMO As Boolean = charCena = eCharakterCeny.Maloobchodná AndAlso charCenaParam = eCharakterCeny.Maloobchodná
			Dim jeCenaVOaZadanaJeVO As Boolean = charCena = eCharakterCeny.Veľkoobchodná AndAlso charCenaParam = eCharakterCeny.Veľkoobchodná

			' The range applies when the setting is Kombinovaná, or when setting and property
			' agree. A retail setting with a bezdph property, or a wholesale setting with any
			' other property, skips the check and returns True.
			If charCenaKombinovana OrElse jeCenaMOaZadanaJeMO OrElse jeCenaVOaZadanaJeVO Then

				' A caller can pass a new price before it is stored; passing 0 falls back to the
				' value currently in the property.
				If novaCena = 0 Then
					novaCena = CType(GetMemberValue(propertyNameCena), Decimal)
				End If

				' Each bound is compared only when it is non-zero. With range 12 to 40, prices
				' 11.99 and 40.01 fail while 12 and 40 pass; with range 0 to 40, only prices above
				' 40 fail.
				If novaCena <> 0 Then
					If cenaOD <> 0 Then
						If CType(novaCena, Decimal) < CType(cenaOD, Decimal) Then
							maCenuVPovolenomRozsahu = False
						End If
					End If
					If cenaDO <> 0 Then
						If CType(novaCena, Decimal) > CType(cenaDO, Decimal) Then
							maCenuVPovolenomRozsahu = False
						End If

					End If

					If Not maCenuVPovolenomRozsahu Then
						' The message names the property and shows the price and both bounds
						' formatted with n2 in the current culture; an open bound shows as zero.
						strMsg = $"Cena {propertyNameCena} vo výške {novaCena.ToString("n2")} nespĺňa povolený rozsah {cenaOD.ToString("n2")} - {cenaDO.ToString("n2")}"
					End If

				End If
			End If
		End If

		' Exactly one message is produced, and only for a failed check; a True result always
		' carries the empty string.
		Return (maCenuVPovolenomRozsahu, strMsg)

	End Function

#Region "Pociatocny Stav"

	''' <summary>
	''' Alias of Stav00 evaluated by XPO, so it can appear in criteria and sorting and always equals
	''' the stored opening balance.
	''' </summary>
	<ShowInGrid(InGrid.Never), PersistentAlias("Stav00"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocStav", "Poč.stav")>
	Public ReadOnly Property PocStav() As Decimal
		Get
			Return CType(EvaluateAlias("PocStav"), Decimal)
		End Get
	End Property
	''' <summary>
	''' Backing field of the persisted recalculation marker, written only through SetPropertyValue
	''' so that XPO notices changes.
	''' </summary>
	Private _trebaPrepocet As Boolean
	''' <summary>
	''' AktualizujStav(polozky) clears this marker after a rebuild; no shown code sets it to True.
	''' </summary>
	Public Property TrebaPrepocet() As Boolean
		Get
			Return _trebaPrepocet
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)("TrebaPrepocet", _trebaPrepocet, value)
		End Set
	End Property
#End Region

#Region "Stav"

	''' <summary>
	''' The current balance is the month-12 roll-forward result minus VydajDenny; Stav12 14 with
	''' VydajDenny 3 gives 11. It changes only when AktualizujStav refreshes Stav12 or VydajDenny is
	''' adjusted.
	''' </summary>
	<ShowInGrid(InGrid.Never), PersistentAlias("Stav12-VydajDenny"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav", "Stav")>
	Public ReadOnly Property Stav() As Decimal
		Get
			' EvaluateAlias computes the PersistentAlias expression from the current field values,
			' so no stored column backs this property.
			Return CType(EvaluateAlias("Stav"), Decimal)
		End Get
	End Property


	''' <summary>
	''' Yearly receipt quantity written by AktualizujStav. It is a stored value, not an alias, so
	''' after a direct edit of PE, PI or PIOP fields it lags until the roll-forward runs again.
	''' </summary>
	Private _prijem As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Prijem", "Príjem"), FormatField(eFormatField.Numeric2decS)>
	Public Property Prijem() As Decimal
		Get
			Return _prijem
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Prijem", _prijem, value)
		End Set
	End Property


	''' <summary>
	''' Yearly issue quantity written by AktualizujStav. Like Prijem, it is stored and lags behind
	''' direct edits of VE or VI until the next roll-forward.
	''' </summary>
	Private _vydaj As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Vydaj", "Výdaj"), FormatField(eFormatField.Numeric2decS)>
	Public Property Vydaj() As Decimal
		Get
			Return _vydaj
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Vydaj", _vydaj, value)
		End Set
	End Property


	''' <summary>
	''' The opening balance is the starting point of the roll-forward, and VynulujStav does not
	''' clear it, so a rebuild keeps it.
	''' </summary>
	Private _Stav00 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav00", "Stav 00"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav00() As Decimal
		Get
			Return _Stav00
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav00", _Stav00, value)
		End Set
	End Property


	''' <summary>
	''' Stav01..Stav12 are outputs of AktualizujStav, each the balance after that month's correction
	''' share and movements. A value typed in directly is overwritten on the next roll-forward.
	''' </summary>
	Private _Stav01 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav01", "Stav 01"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav01() As Decimal
		Get
			Return _Stav01
		End Get
		Set(ByVal value As Decimal)
			' XPO's SetPropertyValue stores the new value in the backing field and raises change
			' notification; every bucket setter in this class follows the same pattern, keeping
			' name, field and setter in step.
			SetPropertyValue(Of Decimal)("Stav01", _Stav01, value)
		End Set
	End Property


	Private _Stav02 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav02", "Stav 02"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav02() As Decimal
		Get
			Return _Stav02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav02", _Stav02, value)
		End Set
	End Property


	Private _Stav03 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav03", "Stav 03"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav03() As Decimal
		Get
			Return _Stav03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav03", _Stav03, value)
		End Set
	End Property


	Private _Stav04 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav04", "Stav 04"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav04() As Decimal
		Get
			Return _Stav04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav04", _Stav04, value)
		End Set
	End Property


	Private _Stav05 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav05", "Stav 05"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav05() As Decimal
		Get
			Return _Stav05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav05", _Stav05, value)
		End Set
	End Property


	Private _Stav06 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav06", "Stav 06"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav06() As Decimal
		Get
			Return _Stav06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav06", _Stav06, value)
		End Set
	End Property


	Private _Stav07 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav07", "Stav 07"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav07() As Decimal
		Get
			Return _Stav07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav07", _Stav07, value)
		End Set
	End Property


	Private _Stav08 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav08", "Stav 08"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav08() As Decimal
		Get
			Return _Stav08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav08", _Stav08, value)
		End Set
	End Property


	Private _Stav09 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav09", "Stav 09"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav09() As Decimal
		Get
			Return _Stav09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav09", _Stav09, value)
		End Set
	End Property


	Private _Stav10 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav10", "Stav 10"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav10() As Decimal
		Get
			Return _Stav10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav10", _Stav10, value)
		End Set
	End Property


	Private _Stav11 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav11", "Stav 11"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav11() As Decimal
		Get
			Return _Stav11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav11", _Stav11, value)
		End Set
	End Property


	''' <summary>
	''' The last monthly balance; the Stav alias and the return value of AktualizujStav both rest on
	''' it.
	''' </summary>
	Private _Stav12 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Stav12", "Stav 12"), FormatField(eFormatField.Numeric2decS), GroupField(STR_Stav)>
	Public Property Stav12() As Decimal
		Get
			Return _Stav12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Stav12", _Stav12, value)
		End Set
	End Property

	''' <summary>
	''' Returns the balance after month obdobie, with 0 meaning the opening Stav00. Any value below
	''' 0 or above 12 gives 0 rather than an error, so 0 can mean either an empty balance or an
	''' invalid month.
	''' </summary>
	Public Function DajStavObdobie(ByVal obdobie As Integer) As Decimal
		If obdobie < 0 OrElse obdobie > 12 Then
			Return 0
		Else
			' Right keeps the last two characters: 5 becomes 005 and then 05, and 12 becomes 0012
			' and then 12.
			Dim pole As String = Right($"00{obdobie}", 2)
			Return CType(GetMemberValue($"Stav{pole}"), Decimal)
		End If
	End Function

#End Region

#Region "MJ Pohodnoty PE"

	''' <summary>
	''' PE01..PE12 hold external receipt quantities per month. AktualizujPoliaStavu adds to them,
	''' and AktualizujStav and AktualizujPrijem read them, all by the built name PE plus two digits
	''' rather than through these properties.
	''' </summary>
	Private _pe01 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE01", "PE MJ 01"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE01() As Decimal
		Get
			Return _pe01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE01", _pe01, value)
		End Set
	End Property


	Private _pe02 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE02", "PE MJ 02"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE02() As Decimal
		Get
			Return _pe02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE02", _pe02, value)
		End Set
	End Property


	Private _pe03 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE03", "PE MJ 03"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE03() As Decimal
		Get
			Return _pe03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE03", _pe03, value)
		End Set
	End Property


	Private _pe04 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE04", "PE MJ 04"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE04() As Decimal
		Get
			Return _pe04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE04", _pe04, value)
		End Set
	End Property


	Private _pe05 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE05", "PE MJ 05"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE05() As Decimal
		Get
			Return _pe05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE05", _pe05, value)
		End Set
	End Property


	Private _pe06 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE06", "PE MJ 06"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE06() As Decimal
		Get
			Return _pe06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE06", _pe06, value)
		End Set
	End Property


	Private _pe07 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE07", "PE MJ 07"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE07() As Decimal
		Get
			Return _pe07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE07", _pe07, value)
		End Set
	End Property


	Private _pe08 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE08", "PE MJ 08"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE08() As Decimal
		Get
			Return _pe08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE08", _pe08, value)
		End Set
	End Property


	Private _pe09 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE09", "PE MJ 09"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE09() As Decimal
		Get
			Return _pe09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE09", _pe09, value)
		End Set
	End Property


	Private _pe10 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE10", "PE MJ 10"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE10() As Decimal
		Get
			Return _pe10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE10", _pe10, value)
		End Set
	End Property


	Private _pe11 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE11", "PE MJ 11"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE11() As Decimal
		Get
			Return _pe11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE11", _pe11, value)
		End Set
	End Property


	Private _pe12 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PE12", "PE MJ 12"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PE12() As Decimal
		Get
			Return _pe12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PE12", _pe12, value)
		End Set
	End Property

	''' <summary>
	''' The quarter aliases sum three months inside XPO's expression engine, so they reflect the
	''' current field values without any refresh call.
	''' </summary>
	<PersistentAlias("PE01+PE02+PE03"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PEQ1", "PE MJ Q1"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property PEQ1() As Decimal
		Get
			Return CType(EvaluateAlias("PEQ1"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE04+PE05+PE06"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PEQ2", "PE MJ Q2"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property PEQ2() As Decimal
		Get
			Return CType(EvaluateAlias("PEQ2"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE07+PE08+PE09"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PEQ3", "PE MJ Q3"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property PEQ3() As Decimal
		Get
			Return CType(EvaluateAlias("PEQ3"), Decimal)
		End Get
	End Property
	''' <summary>
	''' Q4 covers months 10 to 12. For receipts only quarter aliases exist, while issues also get
	''' the yearly VErok.
	''' </summary>
	<PersistentAlias("PE10+PE11+PE12"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PEQ4", "PE MJ Q4"), ShowInGrid(InGrid.Never), GroupField(STR_PEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property PEQ4() As Decimal
		Get
			Return CType(EvaluateAlias("PEQ4"), Decimal)
		End Get
	End Property

#End Region

#Region "MJ Hodnoty VE"

	''' <summary>
	''' VE01..VE12 hold external issue quantities. They lower the balance in AktualizujStav, count
	''' toward Vydaj, and in VypocetMarze are valued at the catalog price for both B_Hodnota and
	''' Marza.
	''' </summary>
	Private _ve01 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE01", "VE MJ 01"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE01() As Decimal
		Get
			Return _ve01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE01", _ve01, value)
		End Set
	End Property


	Private _ve02 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE02", "VE MJ 02"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE02() As Decimal
		Get
			Return _ve02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE02", _ve02, value)
		End Set
	End Property


	Private _ve03 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE03", "VE MJ 03"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE03() As Decimal
		Get
			Return _ve03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE03", _ve03, value)
		End Set
	End Property


	Private _ve04 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE04", "VE MJ 04"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE04() As Decimal
		Get
			Return _ve04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE04", _ve04, value)
		End Set
	End Property


	Private _ve05 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE05", "VE MJ 05"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE05() As Decimal
		Get
			Return _ve05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE05", _ve05, value)
		End Set
	End Property


	Private _ve06 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE06", "VE MJ 06"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE06() As Decimal
		Get
			Return _ve06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE06", _ve06, value)
		End Set
	End Property


	Private _ve07 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE07", "VE MJ 07"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE07() As Decimal
		Get
			Return _ve07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE07", _ve07, value)
		End Set
	End Property


	Private _ve08 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE08", "VE MJ 08"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE08() As Decimal
		Get
			Return _ve08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE08", _ve08, value)
		End Set
	End Property


	Private _ve09 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE09", "VE MJ 09"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE09() As Decimal
		Get
			Return _ve09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE09", _ve09, value)
		End Set
	End Property


	Private _ve10 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE10", "VE MJ 10"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE10() As Decimal
		Get
			Return _ve10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE10", _ve10, value)
		End Set
	End Property


	Private _ve11 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE11", "VE MJ 11"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE11() As Decimal
		Get
			Return _ve11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE11", _ve11, value)
		End Set
	End Property


	Private _ve12 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VE12", "VE MJ 12"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VE12() As Decimal
		Get
			Return _ve12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VE12", _ve12, value)
		End Set
	End Property
	''' <summary>
	''' Quarter sums of external issue quantities, evaluated by XPO from the current VE fields.
	''' </summary>
	<PersistentAlias("VE01+VE02+VE03"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VEQ1", "VE MJ Q1"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property VEQ1() As Decimal
		Get
			Return CType(EvaluateAlias("VEQ1"), Decimal)
		End Get
	End Property
	<PersistentAlias("VE04+VE05+VE06"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VEQ2", "VE MJ Q2"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property VEQ2() As Decimal
		Get
			Return CType(EvaluateAlias("VEQ2"), Decimal)
		End Get
	End Property
	<PersistentAlias("VE07+VE08+VE09"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VEQ3", "VE MJ Q3"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property VEQ3() As Decimal
		Get
			Return CType(EvaluateAlias("VEQ3"), Decimal)
		End Get
	End Property
	<PersistentAlias("VE10+VE11+VE12"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VEQ4", "VE MJ Q4"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property VEQ4() As Decimal
		Get
			Return CType(EvaluateAlias("VEQ4"), Decimal)
		End Get
	End Property

	''' <summary>
	''' Yearly external issue quantity; it covers VE only, while Vydaj also includes VI.
	''' </summary>
	<PersistentAlias("VE01+VE02+VE03+VE04+VE05+VE06+VE07+VE08+VE09+VE10+VE11+VE12"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VErok", "VE MJ rok"), ShowInGrid(InGrid.Never), GroupField(STR_VEvMJ), FormatField(eFormatField.Numeric2decS)>
	Public ReadOnly Property VErok() As Decimal
		Get
			Return CType(EvaluateAlias("VErok"), Decimal)
		End Get
	End Property

#End Region

#Region "MJ Hodnoty PI"

	''' <summary>
	''' PI01..PI12 hold internal receipt quantities without the PIOP flag. They have no value field,
	''' so VypocetMarze values them at the month's catalog price when building B_Hodnota.
	''' </summary>
	Private _pi01 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI01", "PI MJ 01"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI01() As Decimal
		Get
			Return _pi01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI01", _pi01, value)
		End Set
	End Property


	Private _pi02 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI02", "PI MJ 02"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI02() As Decimal
		Get
			Return _pi02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI02", _pi02, value)
		End Set
	End Property


	Private _pi03 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI03", "PI MJ 03"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI03() As Decimal
		Get
			Return _pi03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI03", _pi03, value)
		End Set
	End Property


	Private _pi04 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI04", "PI MJ 04"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI04() As Decimal
		Get
			Return _pi04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI04", _pi04, value)
		End Set
	End Property


	Private _pi05 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI05", "PI MJ 05"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI05() As Decimal
		Get
			Return _pi05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI05", _pi05, value)
		End Set
	End Property


	Private _pi06 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI06", "PI MJ 06"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI06() As Decimal
		Get
			Return _pi06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI06", _pi06, value)
		End Set
	End Property


	Private _pi07 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI07", "PI MJ 07"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI07() As Decimal
		Get
			Return _pi07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI07", _pi07, value)
		End Set
	End Property


	Private _pi08 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI08", "PI MJ 08"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI08() As Decimal
		Get
			Return _pi08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI08", _pi08, value)
		End Set
	End Property


	Private _pi09 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI09", "PI MJ 09"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI09() As Decimal
		Get
			Return _pi09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI09", _pi09, value)
		End Set
	End Property


	Private _pi10 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI10", "PI MJ 10"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI10() As Decimal
		Get
			Return _pi10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI10", _pi10, value)
		End Set
	End Property


	Private _pi11 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI11", "PI MJ 11"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI11() As Decimal
		Get
			Return _pi11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PI11", _pi11, value)
		End Set
	End Property


	Private _pi12 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PI12", "PI MJ 12"), ShowInGrid(InGrid.Never), GroupField(STR_PIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PI12() As Decimal
		Get
			Return _pi12
		End Get
		Set(ByVal value As Decimal)
			' The last plain internal receipt bucket; like the other months it is set only by name
			' from AktualizujPoliaStavu and reset by VynulujStav.
			SetPropertyValue(Of Decimal)("PI12", _pi12, value)
		End Set
	End Property

	''' <summary>
	''' PIOP01..PIOP12 hold flagged internal receipt quantities. They raise the balance exactly like
	''' PI, but in B_Hodnota they count only through their value SumaPIOP.
	''' </summary>
	Private _piop01 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP01", "PIOP MJ 01"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP01() As Decimal
		Get
			Return _piop01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP01", _piop01, value)
		End Set
	End Property


	Private _piop02 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP02", "PIOP MJ 02"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP02() As Decimal
		Get
			Return _piop02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP02", _piop02, value)
		End Set
	End Property


	Private _piop03 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP03", "PIOP MJ 03"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP03() As Decimal
		Get
			Return _piop03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP03", _piop03, value)
		End Set
	End Property


	Private _piop04 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP04", "PIOP MJ 04"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP04() As Decimal
		Get
			Return _piop04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP04", _piop04, value)
		End Set
	End Property


	Private _piop05 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP05", "PIOP MJ 05"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP05() As Decimal
		Get
			Return _piop05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP05", _piop05, value)
		End Set
	End Property


	Private _piop06 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP06", "PIOP MJ 06"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP06() As Decimal
		Get
			Return _piop06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP06", _piop06, value)
		End Set
	End Property


	Private _piop07 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP07", "PIOP MJ 07"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP07() As Decimal
		Get
			Return _piop07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP07", _piop07, value)
		End Set
	End Property


	Private _piop08 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP08", "PIOP MJ 08"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP08() As Decimal
		Get
			Return _piop08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP08", _piop08, value)
		End Set
	End Property


	Private _piop09 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP09", "PIOP MJ 09"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP09() As Decimal
		Get
			Return _piop09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP09", _piop09, value)
		End Set
	End Property


	Private _piop10 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP10", "PIOP MJ 10"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP10() As Decimal
		Get
			Return _piop10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP10", _piop10, value)
		End Set
	End Property


	Private _piop11 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP11", "PIOP MJ 11"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP11() As Decimal
		Get
			Return _piop11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP11", _piop11, value)
		End Set
	End Property


	Private _piop12 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PIOP12", "PIOP MJ 12"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property PIOP12() As Decimal
		Get
			Return _piop12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("PIOP12", _piop12, value)
		End Set
	End Property
#End Region

#Region "MJ Hodnoty VI"

	''' <summary>
	''' VI01..VI12 hold internal issue quantities. They lower the balance and, at catalog price,
	''' B_Hodnota, but unlike VE they do not reduce Marza.
	''' </summary>
	Private _vi01 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI01", "VI MJ 01"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI01() As Decimal
		Get
			Return _vi01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI01", _vi01, value)
		End Set
	End Property


	Private _vi02 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI02", "VI MJ 02"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI02() As Decimal
		Get
			Return _vi02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI02", _vi02, value)
		End Set
	End Property


	Private _vi03 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI03", "VI MJ 03"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI03() As Decimal
		Get
			Return _vi03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI03", _vi03, value)
		End Set
	End Property


	Private _vi04 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI04", "VI MJ 04"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI04() As Decimal
		Get
			Return _vi04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI04", _vi04, value)
		End Set
	End Property


	Private _vi05 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI05", "VI MJ 05"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI05() As Decimal
		Get
			Return _vi05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI05", _vi05, value)
		End Set
	End Property


	Private _vi06 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI06", "VI MJ 06"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI06() As Decimal
		Get
			Return _vi06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI06", _vi06, value)
		End Set
	End Property


	Private _vi07 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI07", "VI MJ 07"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI07() As Decimal
		Get
			Return _vi07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI07", _vi07, value)
		End Set
	End Property


	Private _vi08 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI08", "VI MJ 08"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI08() As Decimal
		Get
			Return _vi08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI08", _vi08, value)
		End Set
	End Property


	Private _vi09 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI09", "VI MJ 09"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI09() As Decimal
		Get
			Return _vi09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI09", _vi09, value)
		End Set
	End Property


	Private _vi10 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI10", "VI MJ 10"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI10() As Decimal
		Get
			Return _vi10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI10", _vi10, value)
		End Set
	End Property


	Private _vi11 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI11", "VI MJ 11"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI11() As Decimal
		Get
			Return _vi11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI11", _vi11, value)
		End Set
	End Property


	Private _vi12 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VI12", "VI MJ 12"), ShowInGrid(InGrid.Never), GroupField(STR_VIvMJ), FormatField(eFormatField.Numeric2decS)>
	Public Property VI12() As Decimal
		Get
			Return _vi12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VI12", _vi12, value)
		End Set
	End Property

#End Region

#Region "Hodnoty"


	'PE
	Private _SumaPE01 As Decimal
	''' <summary>
	''' SumaPE01..SumaPE12 hold the net money value of external receipts per month, SumPrijemBezDPH
	''' in a rebuild. VypocetMarze adds them to B_Hodnota as recorded, not at catalog price.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE01", "Suma PE 01"), GroupField(STR_PEvHod)>
	Public Property SumaPE01() As Decimal
		Get
			Return _SumaPE01
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE01", _SumaPE01, value)
		End Set
	End Property

	Private _SumaPE02 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE02", "Suma PE 02"), GroupField(STR_PEvHod)>
	Public Property SumaPE02() As Decimal
		Get
			Return _SumaPE02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE02", _SumaPE02, value)
		End Set
	End Property

	Private _SumaPE03 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE03", "Suma PE 03"), GroupField(STR_PEvHod)>
	Public Property SumaPE03() As Decimal
		Get
			Return _SumaPE03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE03", _SumaPE03, value)
		End Set
	End Property

	Private _SumaPE04 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE04", "Suma PE 04"), GroupField(STR_PEvHod)>
	Public Property SumaPE04() As Decimal
		Get
			Return _SumaPE04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE04", _SumaPE04, value)
		End Set
	End Property

	Private _SumaPE05 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE05", "Suma PE 05"), GroupField(STR_PEvHod)>
	Public Property SumaPE05() As Decimal
		Get
			Return _SumaPE05
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE05", _SumaPE05, value)
		End Set
	End Property

	Private _SumaPE06 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE06", "Suma PE 06"), GroupField(STR_PEvHod)>
	Public Property SumaPE06() As Decimal
		Get
			Return _SumaPE06
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE06", _SumaPE06, value)
		End Set
	End Property

	Private _SumaPE07 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE07", "Suma PE 07"), GroupField(STR_PEvHod)>
	Public Property SumaPE07() As Decimal
		Get
			Return _SumaPE07
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE07", _SumaPE07, value)
		End Set
	End Property

	Private _SumaPE08 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE08", "Suma PE 08"), GroupField(STR_PEvHod)>
	Public Property SumaPE08() As Decimal
		Get
			Return _SumaPE08
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE08", _SumaPE08, value)
		End Set
	End Property

	Private _SumaPE09 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE09", "Suma PE 09"), GroupField(STR_PEvHod)>
	Public Property SumaPE09() As Decimal
		Get
			Return _SumaPE09
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE09", _SumaPE09, value)
		End Set
	End Property

	Private _SumaPE10 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE10", "Suma PE 10"), GroupField(STR_PEvHod)>
	Public Property SumaPE10() As Decimal
		Get
			Return _SumaPE10
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE10", _SumaPE10, value)
		End Set
	End Property

	Private _SumaPE11 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE11", "Suma PE 11"), GroupField(STR_PEvHod)>
	Public Property SumaPE11() As Decimal
		Get
			Return _SumaPE11
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE11", _SumaPE11, value)
		End Set
	End Property

	Private _SumaPE12 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPE12", "Suma PE 12"), GroupField(STR_PEvHod)>
	Public Property SumaPE12() As Decimal
		Get
			Return _SumaPE12
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPE12", _SumaPE12, value)
		End Set
	End Property

	Private _Sumapipo01 As Decimal
	''' <summary>
	''' SumaPIOP01..SumaPIOP12 hold the net value of flagged internal receipts. Their backing fields
	''' are spelled _Sumapipo, but every string lookup uses the property name SumaPIOP.
	''' </summary>
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP01", "Suma PIOP 01"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP01() As Decimal
		Get
			Return _Sumapipo01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP01", _Sumapipo01, value)
		End Set
	End Property


	Private _Sumapipo02 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP02", "Suma PIOP 02"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP02() As Decimal
		Get
			Return _Sumapipo02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP02", _Sumapipo02, value)
		End Set
	End Property


	Private _Sumapipo03 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP03", "Suma PIOP 03"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP03() As Decimal
		Get
			Return _Sumapipo03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP03", _Sumapipo03, value)
		End Set
	End Property


	Private _Sumapipo04 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP04", "Suma PIOP 04"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP04() As Decimal
		Get
			Return _Sumapipo04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP04", _Sumapipo04, value)
		End Set
	End Property


	Private _Sumapipo05 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP05", "Suma PIOP 05"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP05() As Decimal
		Get
			Return _Sumapipo05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP05", _Sumapipo05, value)
		End Set
	End Property


	Private _Sumapipo06 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP06", "Suma PIOP 06"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP06() As Decimal
		Get
			Return _Sumapipo06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP06", _Sumapipo06, value)
		End Set
	End Property


	Private _Sumapipo07 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP07", "Suma PIOP 07"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP07() As Decimal
		Get
			Return _Sumapipo07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP07", _Sumapipo07, value)
		End Set
	End Property


	Private _Sumapipo08 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP08", "Suma PIOP 08"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP08() As Decimal
		Get
			Return _Sumapipo08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP08", _Sumapipo08, value)
		End Set
	End Property


	Private _Sumapipo09 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP09", "Suma PIOP 09"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP09() As Decimal
		Get
			Return _Sumapipo09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP09", _Sumapipo09, value)
		End Set
	End Property


	Private _Sumapipo10 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP10", "Suma PIOP 10"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP10() As Decimal
		Get
			Return _Sumapipo10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP10", _Sumapipo10, value)
		End Set
	End Property


	Private _Sumapipo11 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP11", "Suma PIOP 11"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP11() As Decimal
		Get
			Return _Sumapipo11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP11", _Sumapipo11, value)
		End Set
	End Property


	Private _Sumapipo12 As Decimal
	<DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaPIOP12", "Suma PIOP 12"), ShowInGrid(InGrid.Never), GroupField(STR_PIOPvHod)>
	Public Property SumaPIOP12() As Decimal
		Get
			Return _Sumapipo12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("SumaPIOP12", _Sumapipo12, value)
		End Set
	End Property


	''' <summary>
	''' Monthly total issue quantity VE plus VI. The period-dependent VydajSkladMJ property near the
	''' end reads these aliases by the name VydajSkladMJ plus the period suffix.
	''' </summary>
	<PersistentAlias("(VE01+VI01)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ01", "Výdaj MJ 01"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ01() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ01"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE02+VI02)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ02", "Výdaj MJ 02"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ02() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ02"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE03+VI03)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ03", "Výdaj MJ 03"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ03() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ03"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE04+VI04)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ04", "Výdaj MJ 04"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ04() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ04"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE05+VI05)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ05", "Výdaj MJ 05"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ05() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ05"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE06+VI06)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ06", "Výdaj MJ 06"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ06() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ06"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE07+VI07)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ07", "Výdaj MJ 07"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ07() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ07"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE08+VI08)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ08", "Výdaj MJ 08"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ08() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ08"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE09+VI09)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ09", "Výdaj MJ 09"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ09() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ09"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE10+VI10)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ10", "Výdaj MJ 10"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ10() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ10"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE11+VI11)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ11", "Výdaj MJ 11"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ11() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ11"), Decimal)
		End Get
	End Property
	<PersistentAlias("(VE12+VI12)"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ12", "Výdaj MJ 12"), ShowInGrid(InGrid.Never), GroupField(STR_Vydaj)>
	Public ReadOnly Property VydajSkladMJ12() As Decimal
		Get
			Return CType(EvaluateAlias("VydajSkladMJ12"), Decimal)
		End Get
	End Property

	'PI
	<PersistentAlias("PE01 + PI01 + PIOP01"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ01", "Príjem MJ 01"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ01() As Decimal
		Get
			' Receipts of the month are PE + PI + PIOP, the same three terms AktualizujStav adds
			' to the balance; the PrijemSkladMJ property near the end reads these aliases by name.
			Return CType(EvaluateAlias("PrijemSkladMJ01"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE02 + PI02 + PIOP02"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ02", "Príjem MJ 02"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ02() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ02"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE03 + PI03 + PIOP03"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ03", "Príjem MJ 03"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ03() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ03"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE04 + PI04 + PIOP04"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ04", "Príjem MJ 04"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ04() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ04"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE05 + PI05 + PIOP05"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ05", "Príjem MJ 05"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ05() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ05"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE06 + PI06 + PIOP06"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ06", "Príjem MJ 06"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ06() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ06"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE07 + PI07 + PIOP07"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ07", "Príjem MJ 07"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ07() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ07"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE08 + PI08 + PIOP08"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ08", "Príjem MJ 08"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ08() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ08"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE09 + PI09 + PIOP09"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ09", "Príjem MJ 09"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ09() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ09"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE10 + PI10 + PIOP10"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ10", "Príjem MJ 10"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ10() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ10"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE11 + PI11 + PIOP11"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ11", "Príjem MJ 11"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ11() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ11"), Decimal)
		End Get
	End Property
	<PersistentAlias("PE12 + PI12 + PIOP12"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ12", "Príjem MJ 12"), ShowInGrid(InGrid.Never), GroupField(STR_Prijem)>
	Public ReadOnly Property PrijemSkladMJ12() As Decimal
		Get
			Return CType(EvaluateAlias("PrijemSkladMJ12"), Decimal)
		End Get
	End Property

#Region "Trzby"

	''' <summary>
	''' Trzba01..Trzba12 hold sales amounts that AktualizujPoliaTrzby fills from invoiced external
	''' issues; VypocetMarze subtracts the priced VE quantity from them to get Marza.
	''' </summary>
	Private _trzba01 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba01", "Tržba 01"), GroupField(STR_VEvTrzba)>
	Public Property Trzba01() As Decimal
		Get
			Return _trzba01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba01", _trzba01, value)
		End Set
	End Property


	Private _trzba02 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba02", "Tržba 02"), GroupField(STR_VEvTrzba)>
	Public Property Trzba02() As Decimal
		Get
			Return _trzba02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba02", _trzba02, value)
		End Set
	End Property


	Private _trzba03 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba03", "Tržba 03"), GroupField(STR_VEvTrzba)>
	Public Property Trzba03() As Decimal
		Get
			Return _trzba03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba03", _trzba03, value)
		End Set
	End Property


	Private _trzba04 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba04", "Tržba 04"), GroupField(STR_VEvTrzba)>
	Public Property Trzba04() As Decimal
		Get
			Return _trzba04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba04", _trzba04, value)
		End Set
	End Property


	Private _trzba05 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba05", "Tržba 05"), GroupField(STR_VEvTrzba)>
	Public Property Trzba05() As Decimal
		Get
			Return _trzba05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba05", _trzba05, value)
		End Set
	End Property


	Private _trzba06 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba06", "Tržba 06"), GroupField(STR_VEvTrzba)>
	Public Property Trzba06() As Decimal
		Get
			Return _trzba06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba06", _trzba06, value)
		End Set
	End Property


	Private _trzba07 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba07", "Tržba 07"), GroupField(STR_VEvTrzba)>
	Public Property Trzba07() As Decimal
		Get
			Return _trzba07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba07", _trzba07, value)
		End Set
	End Property


	Private _trzba08 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba08", "Tržba 08"), GroupField(STR_VEvTrzba)>
	Public Property Trzba08() As Decimal
		Get
			Return _trzba08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba08", _trzba08, value)
		End Set
	End Property


	Private _trzba09 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba09", "Tržba 09"), GroupField(STR_VEvTrzba)>
	Public Property Trzba09() As Decimal
		Get
			Return _trzba09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba09", _trzba09, value)
		End Set
	End Property


	Private _trzba10 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba10", "Tržba 10"), GroupField(STR_VEvTrzba)>
	Public Property Trzba10() As Decimal
		Get
			Return _trzba10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba10", _trzba10, value)
		End Set
	End Property


	Private _trzba11 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba11", "Tržba 11"), GroupField(STR_VEvTrzba)>
	Public Property Trzba11() As Decimal
		Get
			Return _trzba11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba11", _trzba11, value)
		End Set
	End Property


	Private _trzba12 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba12", "Tržba 12"), GroupField(STR_VEvTrzba)>
	Public Property Trzba12() As Decimal
		Get
			Return _trzba12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Trzba12", _trzba12, value)
		End Set
	End Property

	''' <summary>
	''' Yearly sales as an alias over all twelve months. It reflects Trzba fields as they stand,
	''' including months outside the selected period.
	''' </summary>
	<PersistentAlias("Trzba01+Trzba02+Trzba03+Trzba04+Trzba05+Trzba06+Trzba07+Trzba08+Trzba09+Trzba10+Trzba11+Trzba12"), GroupField(STR_VEvTrzba)>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "TrzbaCelkom", "Tržba celkom")>
	Public ReadOnly Property TrzbaCelkom() As Decimal
		Get
			Return CType(EvaluateAlias("TrzbaCelkom"), Decimal)
		End Get
	End Property

#End Region

#Region "Marza"

	''' <summary>
	''' Marza01..Marza12 are written only by VypocetMarze and are not cleared by VynulujStav, so
	''' after a rebuild they keep the previous figures until the margin is recomputed.
	''' </summary>
	Private _marza01 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza01", "Marža 01"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza01() As Decimal
		Get
			Return _marza01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza01", _marza01, value)
		End Set
	End Property


	Private _marza02 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza02", "Marža 02"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza02() As Decimal
		Get
			Return _marza02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza02", _marza02, value)
		End Set
	End Property


	Private _marza03 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza03", "Marža 03"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza03() As Decimal
		Get
			Return _marza03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza03", _marza03, value)
		End Set
	End Property


	Private _marza04 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza04", "Marža 04"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza04() As Decimal
		Get
			Return _marza04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza04", _marza04, value)
		End Set
	End Property


	Private _marza05 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza05", "Marža 05"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza05() As Decimal
		Get
			Return _marza05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza05", _marza05, value)
		End Set
	End Property


	Private _marza06 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza06", "Marža 06"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza06() As Decimal
		Get
			Return _marza06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza06", _marza06, value)
		End Set
	End Property


	Private _marza07 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza07", "Marža 07"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza07() As Decimal
		Get
			Return _marza07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza07", _marza07, value)
		End Set
	End Property


	Private _marza08 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza08", "Marža 08"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza08() As Decimal
		Get
			Return _marza08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza08", _marza08, value)
		End Set
	End Property


	Private _marza09 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza09", "Marža 09"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza09() As Decimal
		Get
			Return _marza09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza09", _marza09, value)
		End Set
	End Property


	Private _marza10 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza10", "Marža 10"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza10() As Decimal
		Get
			Return _marza10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza10", _marza10, value)
		End Set
	End Property


	Private _marza11 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza11", "Marža 11"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza11() As Decimal
		Get
			Return _marza11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza11", _marza11, value)
		End Set
	End Property


	Private _marza12 As Decimal
	<GroupField(STR_Marza), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Marza12", "Marža 12"), OpravnenieStlpca("VidietMarzu")>
	Public Property Marza12() As Decimal
		Get
			Return _marza12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Marza12", _marza12, value)
		End Set
	End Property

	''' <summary>
	''' The yearly margin sums all twelve stored monthly margins and is therefore as current as the
	''' last VypocetMarze run.
	''' </summary>
	<GroupField(STR_Marza), ShowInGrid(InGrid.Never), PersistentAlias("Marza01+Marza02+Marza03+Marza04+Marza05+Marza06+Marza07+Marza08+Marza09+Marza10+Marza11+Marza12"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "MarzaCelkom", "Marža celkom"), OpravnenieStlpca("VidietMarzu")>
	Public ReadOnly Property MarzaCelkom() As Decimal
		Get
			Return CType(EvaluateAlias("MarzaCelkom"), Decimal)
		End Get
	End Property
#End Region


#Region "Aktualna hodnota A"

	''' <summary>
	''' A_Hodnota00 is CenaPriem00 times Stav00 after VypocetMarze. A_Hodnota01..A_Hodnota12 are
	''' each month's closing quantity at that month's catalog price, so one month's A does not
	''' depend on earlier months.
	''' </summary>
	Private _a_Hodnota00 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota00", "Hodnota 00")>
	Public Property A_Hodnota00() As Decimal
		Get
			Return _a_Hodnota00
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota00", _a_Hodnota00, value)
		End Set
	End Property


	Private _a_Hodnota01 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota01", "Hodnota 01")>
	Public Property A_Hodnota01() As Decimal
		Get
			Return _a_Hodnota01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota01", _a_Hodnota01, value)
		End Set
	End Property


	Private _a_hodnota02 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota02", "Hodnota 02")>
	Public Property A_Hodnota02() As Decimal
		Get
			Return _a_hodnota02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota02", _a_hodnota02, value)
		End Set
	End Property


	Private _a_hodnota03 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota03", "Hodnota 03")>
	Public Property A_Hodnota03() As Decimal
		Get
			Return _a_hodnota03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota03", _a_hodnota03, value)
		End Set
	End Property


	Private _a_hodnota04 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota04", "Hodnota 04")>
	Public Property A_Hodnota04() As Decimal
		Get
			Return _a_hodnota04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota04", _a_hodnota04, value)
		End Set
	End Property


	Private _a_hodnota05 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota05", "Hodnota 05")>
	Public Property A_Hodnota05() As Decimal
		Get
			Return _a_hodnota05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota05", _a_hodnota05, value)
		End Set
	End Property


	Private _a_hodnota06 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota06", "Hodnota 06")>
	Public Property A_Hodnota06() As Decimal
		Get
			Return _a_hodnota06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota06", _a_hodnota06, value)
		End Set
	End Property


	Private _a_hodnota07 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota07", "Hodnota 07")>
	Public Property A_Hodnota07() As Decimal
		Get
			Return _a_hodnota07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota07", _a_hodnota07, value)
		End Set
	End Property


	Private _a_hodnota08 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota08", "Hodnota 08")>
	Public Property A_Hodnota08() As Decimal
		Get
			Return _a_hodnota08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota08", _a_hodnota08, value)
		End Set
	End Property


	Private _a_hodnota09 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota09", "Hodnota 09")>
	Public Property A_Hodnota09() As Decimal
		Get
			Return _a_hodnota09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota09", _a_hodnota09, value)
		End Set
	End Property


	Private _a_hodnota10 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota10", "Hodnota 10")>
	Public Property A_Hodnota10() As Decimal
		Get
			Return _a_hodnota10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota10", _a_hodnota10, value)
		End Set
	End Property


	Private _a_hodnota11 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota11", "Hodnota 11")>
	Public Property A_Hodnota11() As Decimal
		Get
			Return _a_hodnota11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota11", _a_hodnota11, value)
		End Set
	End Property


	Private _a_hodnota12 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "A_Hodnota12", "Hodnota 12")>
	Public Property A_Hodnota12() As Decimal
		Get
			Return _a_hodnota12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("A_Hodnota12", _a_hodnota12, value)
		End Set
	End Property

	''' <summary>
	''' The getter evaluates the alias under the name held in STR_Hodnota, which is "Hodnota", the
	''' same as this property; renaming either one breaks the lookup. The value is the A valuation
	''' of month 12.
	''' </summary>
	<ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota12"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Hodnota", "Hodnota aktuálna")>
	Public ReadOnly Property Hodnota() As Decimal
		Get
			Return CType(EvaluateAlias(STR_Hodnota), Decimal)
		End Get
	End Property

#End Region

#Region "Aktualna hodnota B"

	''' <summary>
	''' B_Hodnota00 starts equal to A_Hodnota00. B_Hodnota01..B_Hodnota12 form a running total in
	''' which each month adds its net inflow value to the previous month's B, so one early change
	''' moves every later month after VypocetMarze.
	''' </summary>
	Private _b_Hodnota00 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota00", "Hodnota B 00")>
	Public Property B_Hodnota00() As Decimal
		Get
			Return _b_Hodnota00
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota00", _b_Hodnota00, value)
		End Set
	End Property


	Private _b_hodnota01 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota01", "Hodnota B 01")>
	Public Property B_Hodnota01() As Decimal
		Get
			Return _b_hodnota01
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota01", _b_hodnota01, value)
		End Set
	End Property


	Private _b_hodnota02 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota02", "Hodnota B 02")>
	Public Property B_Hodnota02() As Decimal
		Get
			Return _b_hodnota02
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota02", _b_hodnota02, value)
		End Set
	End Property


	Private _b_hodnota03 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota03", "Hodnota B 03")>
	Public Property B_Hodnota03() As Decimal
		Get
			Return _b_hodnota03
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota03", _b_hodnota03, value)
		End Set
	End Property


	Private _b_hodnota04 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota04", "Hodnota B 04")>
	Public Property B_Hodnota04() As Decimal
		Get
			Return _b_hodnota04
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota04", _b_hodnota04, value)
		End Set
	End Property


	Private _b_hodnota05 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota05", "Hodnota B 05")>
	Public Property B_Hodnota05() As Decimal
		Get
			Return _b_hodnota05
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota05", _b_hodnota05, value)
		End Set
	End Property


	Private _b_hodnota06 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota06", "Hodnota B 06")>
	Public Property B_Hodnota06() As Decimal
		Get
			Return _b_hodnota06
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota06", _b_hodnota06, value)
		End Set
	End Property


	Private _b_hodnota07 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota07", "Hodnota B 07")>
	Public Property B_Hodnota07() As Decimal
		Get
			Return _b_hodnota07
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota07", _b_hodnota07, value)
		End Set
	End Property


	Private _b_hodnota08 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota08", "Hodnota B 08")>
	Public Property B_Hodnota08() As Decimal
		Get
			Return _b_hodnota08
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota08", _b_hodnota08, value)
		End Set
	End Property


	Private _b_hodnota09 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota09", "Hodnota B 09")>
	Public Property B_Hodnota09() As Decimal
		Get
			Return _b_hodnota09
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota09", _b_hodnota09, value)
		End Set
	End Property


	Private _b_hodnota10 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota10", "Hodnota B 10")>
	Public Property B_Hodnota10() As Decimal
		Get
			Return _b_hodnota10
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota10", _b_hodnota10, value)
		End Set
	End Property


	Private _b_hodnota11 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota11", "Hodnota B 11")>
	Public Property B_Hodnota11() As Decimal
		Get
			Return _b_hodnota11
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota11", _b_hodnota11, value)
		End Set
	End Property


	Private _b_hodnota12 As Decimal
	<GroupField(STR_Hodnota), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "B_Hodnota12", "Hodnota B 12")>
	Public Property B_Hodnota12() As Decimal
		Get
			Return _b_hodnota12
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("B_Hodnota12", _b_hodnota12, value)
		End Set
	End Property

#End Region
#Region "Rozdiel A -B"

	''' <summary>
	''' Monthly difference between the two valuations; after VypocetMarze the month-00 difference is
	''' always 0 because both start from the same product.
	''' </summary>
	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota00-B_Hodnota00"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_00", "Rozdiel A-B 00")>
	Public ReadOnly Property RozdielAB_00() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_00"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota01-B_Hodnota01"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_01", "Rozdiel A-B 01")>
	Public ReadOnly Property RozdielAB_01() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_01"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota02-B_Hodnota02"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_02a", "Rozdiel A-B 02")>
	Public ReadOnly Property RozdielAB_02() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_02"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota03-B_Hodnota03"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_03", "Rozdiel A-B 03")>
	Public ReadOnly Property RozdielAB_03() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_03"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota04-B_Hodnota04"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_04", "Rozdiel A-B 04")>
	Public ReadOnly Property RozdielAB_04() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_04"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota05-B_Hodnota05"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_05", "Rozdiel A-B 05")>
	Public ReadOnly Property RozdielAB_05() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_05"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota06-B_Hodnota06"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_06", "Rozdiel A-B 06")>
	Public ReadOnly Property RozdielAB_06() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_06"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota07-B_Hodnota07"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_07", "Rozdiel A-B 07")>
	Public ReadOnly Property RozdielAB_07() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_07"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota08-B_Hodnota08"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_08", "Rozdiel A-B 08")>
	Public ReadOnly Property RozdielAB_08() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_08"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota09-B_Hodnota09"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_09", "Rozdiel A-B 09")>
	Public ReadOnly Property RozdielAB_09() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_09"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota10-B_Hodnota10"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_10", "Rozdiel A-B 10")>
	Public ReadOnly Property RozdielAB_10() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_10"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota11-B_Hodnota11"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_11", "Rozdiel A-B 11")>
	Public ReadOnly Property RozdielAB_11() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_11"), Decimal)
		End Get
	End Property

	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("A_Hodnota12-B_Hodnota12"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielAB_12", "Rozdiel A-B 12")>
	Public ReadOnly Property RozdielAB_12() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielAB_12"), Decimal)
		End Get
	End Property

	''' <summary>
	''' Sums A and B over months 01 to 12 only, so the result is the sum of
	''' RozdielAB_01..RozdielAB_12, not a year-end difference. With month-01 figures 35 and 28.5 and
	''' all other months 0, it would be 6.5.
	''' </summary>
	<GroupField(STR_Hodnota), ShowInGrid(InGrid.Never), PersistentAlias("(A_Hodnota01+A_Hodnota02+A_Hodnota03+A_Hodnota04+A_Hodnota05+A_Hodnota06+A_Hodnota07+A_Hodnota08+A_Hodnota09+A_Hodnota10+A_Hodnota11+A_Hodnota12)-(B_Hodnota01+B_Hodnota02+B_Hodnota03+B_Hodnota04+B_Hodnota05+B_Hodnota06+B_Hodnota07+B_Hodnota08+B_Hodnota09+B_Hodnota10+B_Hodnota11+B_Hodnota12)"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "RozdielABCelkom", "Rozdiel A-B Celkom")>
	Public ReadOnly Property RozdielABCelkom() As Decimal
		Get
			Return CType(EvaluateAlias("RozdielABCelkom"), Decimal)
		End Get
	End Property

#End Region
	'VE
	Private _SumaVE01 As Decimal
	''' <summary>
	''' SumaVE01..SumaVE12 hold the net value of external issues per month. AktualizujPoliaStavu
	''' fills them, but VypocetMarze does not read them; it values VE quantities at the catalog
	''' price instead.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE01", "Suma VE 01"), GroupField(STR_VEvHod)>
	Public Property SumaVE01() As Decimal
		Get
			Return _SumaVE01
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE01", _SumaVE01, value)
		End Set
	End Property

	Private _SumaVE02 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE02", "Suma VE 02"), GroupField(STR_VEvHod)>
	Public Property SumaVE02() As Decimal
		Get
			Return _SumaVE02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE02", _SumaVE02, value)
		End Set
	End Property

	Private _SumaVE03 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE03", "Suma VE 03"), GroupField(STR_VEvHod)>
	Public Property SumaVE03() As Decimal
		Get
			Return _SumaVE03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE03", _SumaVE03, value)
		End Set
	End Property

	Private _SumaVE04 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE04", "Suma VE 04"), GroupField(STR_VEvHod)>
	Public Property SumaVE04() As Decimal
		Get
			Return _SumaVE04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE04", _SumaVE04, value)
		End Set
	End Property

	Private _SumaVE05 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE05", "Suma VE 05"), GroupField(STR_VEvHod)>
	Public Property SumaVE05() As Decimal
		Get
			Return _SumaVE05
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE05", _SumaVE05, value)
		End Set
	End Property

	Private _SumaVE06 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE06", "Suma VE 06"), GroupField(STR_VEvHod)>
	Public Property SumaVE06() As Decimal
		Get
			Return _SumaVE06
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE06", _SumaVE06, value)
		End Set
	End Property

	Private _SumaVE07 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE07", "Suma VE 07"), GroupField(STR_VEvHod)>
	Public Property SumaVE07() As Decimal
		Get
			Return _SumaVE07
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE07", _SumaVE07, value)
		End Set
	End Property

	Private _SumaVE08 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE08", "Suma VE 08"), GroupField(STR_VEvHod)>
	Public Property SumaVE08() As Decimal
		Get
			Return _SumaVE08
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE08", _SumaVE08, value)
		End Set
	End Property

	Private _SumaVE09 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE09", "Suma VE 09"), GroupField(STR_VEvHod)>
	Public Property SumaVE09() As Decimal
		Get
			Return _SumaVE09
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE09", _SumaVE09, value)
		End Set
	End Property

	Private _SumaVE10 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE10", "Suma VE 10"), GroupField(STR_VEvHod)>
	Public Property SumaVE10() As Decimal
		Get
			Return _SumaVE10
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE10", _SumaVE10, value)
		End Set
	End Property

	Private _SumaVE11 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE11", "Suma VE 11"), GroupField(STR_VEvHod)>
	Public Property SumaVE11() As Decimal
		Get
			Return _SumaVE11
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE11", _SumaVE11, value)
		End Set
	End Property

	Private _SumaVE12 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "SumaVE12", "Suma VE 12"), GroupField(STR_VEvHod)>
	Public Property SumaVE12() As Decimal
		Get
			Return _SumaVE12
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaVE12", _SumaVE12, value)
		End Set
	End Property

	''' <summary>
	''' ON01..ON12 hold acquisition costs per month. Only PE movements write them, and VypocetMarze
	''' adds them to B_Hodnota together with SumaPE.
	''' </summary>
	Private _on01 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON01", "ON 01"), GroupField(STR_ON)>
	Public Property ON01() As Decimal
		Get
			Return _on01
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON01", _on01, value)
		End Set
	End Property

	Private _on02 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON02", "ON 02"), GroupField(STR_ON)>
	Public Property ON02() As Decimal
		Get
			Return _on02
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON02", _on02, value)
		End Set
	End Property

	Private _on03 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON03", "ON 03"), GroupField(STR_ON)>
	Public Property ON03() As Decimal
		Get
			Return _on03
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON03", _on03, value)
		End Set
	End Property

	Private _on04 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON04", "ON 04"), GroupField(STR_ON)>
	Public Property ON04() As Decimal
		Get
			Return _on04
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON04", _on04, value)
		End Set
	End Property

	Private _on05 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON05", "ON 05"), GroupField(STR_ON)>
	Public Property ON05() As Decimal
		Get
			Return _on05
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON05", _on05, value)
		End Set
	End Property

	Private _on06 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON06", "ON 06"), GroupField(STR_ON)>
	Public Property ON06() As Decimal
		Get
			Return _on06
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON06", _on06, value)
		End Set
	End Property

	Private _on07 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON07", "ON 07"), GroupField(STR_ON)>
	Public Property ON07() As Decimal
		Get
			Return _on07
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON07", _on07, value)
		End Set
	End Property

	Private _on08 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON08", "ON 08"), GroupField(STR_ON)>
	Public Property ON08() As Decimal
		Get
			Return _on08
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON08", _on08, value)
		End Set
	End Property

	Private _on09 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON09", "ON 09"), GroupField(STR_ON)>
	Public Property ON09() As Decimal
		Get
			Return _on09
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON09", _on09, value)
		End Set
	End Property

	Private _on10 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON10", "ON 10"), GroupField(STR_ON)>
	Public Property ON10() As Decimal
		Get
			Return _on10
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON10", _on10, value)
		End Set
	End Property

	Private _on11 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON11", "ON 11"), GroupField(STR_ON)>
	Public Property ON11() As Decimal
		Get
			Return _on11
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON11", _on11, value)
		End Set
	End Property

	Private _on12 As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "ON12", "ON 12"), GroupField(STR_ON)>
	Public Property ON12() As Decimal
		Get
			Return _on12
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ON12", _on12, value)
		End Set
	End Property


	''' <summary>
	''' The quantity the Stav alias subtracts from Stav12. It changes only through
	''' AktualizujDennyVydaj, called directly or from AktualizujPoliaStavu with AjDennyVydaj, and
	''' VynulujStav leaves it as it is.
	''' </summary>
	Private _vydajDenny As Decimal
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajDenny", "Výdaj denný"), GroupField(STR_Vydaj)>
	Public Property VydajDenny() As Decimal
		Get
			Return _vydajDenny
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("VydajDenny", _vydajDenny, value)
		End Set
	End Property

#End Region


	''' <summary>
	''' Cached after the first lookup that returns an object; while the unit of work returns
	''' Nothing, each access asks again.
	''' </summary>
	Private _paramObjekt As ParametreObdobiaPreUow
	''' <summary>
	''' Session is cast to UnitOfWorkEcoSun, whose ParamObjekt carries the period suffix used by
	''' DajStlpecZaObdobie.
	''' </summary>
	Private ReadOnly Property ParamObjekt As ParametreObdobiaPreUow
		Get
			If _paramObjekt Is Nothing Then
				_paramObjekt = CType(Session, UnitOfWorkEcoSun).ParamObjekt
			End If

			Return _paramObjekt

		End Get
	End Property

	''' <summary>
	''' Ak je stlpec v property s nazvom LColumnName + Obdobie z ParamObjekt, vrati jeho hodnotu. Ak je null, vrati 0. 
	''' </summary>
	Protected Function DajStlpecZaObdobie(ByVal lColumnName As String) As Decimal
		' The default of 0 covers three cases: no ParamObjekt, a null member value (converting
		' Nothing to Decimal gives 0), and any exception from the lookup, which is caught and
		' dropped so the function falls through to this value.
		DajStlpecZaObdobie = 0

		If ParamObjekt IsNot Nothing Then
			Try
				' The member name is the prefix joined to ObdobieOdStr. If that text is "03",
				' A_Hodnota becomes A_Hodnota03 and VydajSkladMJ becomes the alias VydajSkladMJ03.
				Return CType(GetMemberValue(lColumnName & ParamObjekt.ObdobieOdStr), Decimal)
			Catch ex As Exception
			End Try
		End If
	End Function


	''' <summary>
	''' A period-dependent view: it reads the A valuation of the month selected in ParamObjekt and
	''' has no stored column of its own.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "A_Hodnota", "Hodnota *"), GroupField(STR_AktualneHodnotyHodnoty)>
	Public ReadOnly Property A_Hodnota() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("A_Hodnota")
		End Get
	End Property

	''' <summary>
	''' Reads the B valuation of the selected month; being a running total, it already includes all
	''' earlier months.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "B_Hodnota", "Hodnota B *"), GroupField(STR_AktualneHodnotyHodnoty)>
	Public ReadOnly Property B_Hodnota() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("B_Hodnota")
		End Get
	End Property

	''' <summary>
	''' The trailing underscore belongs to the prefix because the aliases are named
	''' RozdielAB_01..RozdielAB_12.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "RozdielAB", "Rozdiel A-B *"), GroupField(STR_AktualneHodnotyHodnoty)>
	Public ReadOnly Property RozdielAB_() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("RozdielAB_")
		End Get
	End Property


	''' <summary>
	''' Reads PocHodnSklad plus the period suffix from the concrete object; a lookup that throws or
	''' finds a null yields 0.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSklad", "Poč.hodnota *"), GroupField(STR_AktualneHodnotyHodnoty)>
	Public ReadOnly Property PocHodnSklad() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("PocHodnSklad")
		End Get
	End Property

	''' <summary>
	''' Same lookup for the B variant of the starting value; a failed lookup again yields 0.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PocHodnSkladB", "Poč.hodnota B *"), GroupField(STR_AktualneHodnotyHodnoty)>
	Public ReadOnly Property PocHodnSkladB() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("PocHodnSkladB")
		End Get
	End Property

	''' <summary>
	''' Resolves to the alias VydajSkladMJ of the selected month, so the result is VE plus VI of
	''' that month only.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "VydajSkladMJ", "Výdaj v MJ za obdobie *"), GroupField(STR_AktualneHodnotyMJ)>
	Public ReadOnly Property VydajSkladMJ() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("VydajSkladMJ")
		End Get
	End Property

	''' <summary>
	''' Resolves to the alias PrijemSkladMJ of the selected month, PE plus PI plus PIOP of that
	''' month only.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "PrijemSkladMJ", "Príjem v MJ za obdobie *"), GroupField(STR_AktualneHodnotyMJ)>
	Public ReadOnly Property PrijemSkladMJ() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("PrijemSkladMJ")
		End Get
	End Property

	''' <summary>
	''' Uses the STR_Marza constant as the prefix, so that constant must keep matching the
	''' Marza01..Marza12 property names.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Marza", "Marža *"), GroupField(STR_AktualneHodnotyHodnoty)>
	Public ReadOnly Property Marza() As Decimal
		Get
			Return Me.DajStlpecZaObdobie(STR_Marza)
		End Get
	End Property

	''' <summary>
	''' Reads the sales of the selected month; it shows whatever AktualizujPoliaTrzby last stored
	''' there.
	''' </summary>
	<ShowInGrid(InGrid.Never), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "Trzba", "Tržba *"), GroupField(STR_AktualneHodnotyHodnoty)>
	Public ReadOnly Property Trzba() As Decimal
		Get
			Return Me.DajStlpecZaObdobie("Trzba")
		End Get
	End Property

	''' <summary>
	''' Unlike the properties above, this one is a fixed alias of Stav00 and does not follow
	''' ParamObjekt, so it always equals PocStav.
	''' </summary>
	<ShowInGrid(InGrid.Never), PersistentAlias("Stav00"), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "StavObd", "Stav obd."), GroupField(STR_AktualneHodnotyMJ)>
	Public ReadOnly Property StavObd() As Decimal
		Get
			Return CType(EvaluateAlias("StavObd"), Decimal)
		End Get
	End Property

End Class
