' Builds the rows of a slow-moving stock report as tTlacakNepohyblivaZasoba objects created in the
' printer's Uow. There are three builders. The first merges a grouping of PohybovaKarta records
' for one card into a single row. The second fills a row from pre-aggregated TempPohybPolozky
' totals, split by movement type. The third creates a row that has only the card details and zero
' movement totals. The nested Temp classes are plain holders for intermediate per-card values.
Imports ObneDor.Fw.Base.Tlac
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win.Bem
Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.RekapitulaciaZaokruhlenia
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Dic
Imports ObneDor.EcoSun.Data.Konts
Imports ObneDor.EcoSun.Data.Uctovnictvo
Imports ObneDor.EcoSun.Data.Skl
Imports ObneDor.EcoSun.Data.Poh
Namespace EcoSun.Win.Fenrevel

	Partial Public Class TlacakNepohyblivaZasoba
		Inherits TlacakEcoSun

#Region "  Public classes  "

		''' <summary>
		''' Pairs a Guid identifier with a decimal balance.
		''' </summary>
		Public Class TempStav
			Public Property Oid As Guid

			Public Property Stav As Decimal
		End Class

		''' <summary>
		''' Per-card intermediate totals tagged with a movement type; TempPohybPolozkyFn filters a
		''' sequence of these by Tpoh and sums the quantity fields.
		''' </summary>
		Public Class TempPohybPolozky
			''' <summary>
			''' Karta
			''' </summary>
			Public Property Oid As Guid

			''' <summary>
			''' Cislo skladu
			''' </summary>
			Public Property Sklad As String

			''' <summary>
			''' Nazov karty
			''' </summary>
			Public Property Nazov As String

			Public Property Cislo As String

			Public Property NazovSkupiny As String

			Public Property HlavnyDodavatel As String


			''' <summary>
			''' Pociatocný stav pred začiatkom obdobia
			''' </summary>
			Public Property PocStavOd As Decimal

			''' <summary>
			''' Koncový stav pred začiatkom obdobia
			''' </summary>
			Public Property PocStavDo As Decimal

			''' <summary>
			''' Typ pohybu
			''' </summary>
			Public Property Tpoh As eTpoh

			Public Property SumPrijemBezDPH As Decimal

			''' <summary>
			''' Cena pohybu
			''' </summary>
			Public Property SumVydajBezDPH As Decimal

			''' <summary>
			''' Množstvo pohybu
			''' </summary>
			Public Property SumVydaj As Decimal

			Public Property SumPrijem As Decimal
		End Class
#End Region

#Region " Private methods "

		''' <summary>
		''' Collapses every PohybovaKarta record sharing one Guid key into one report row whose Oid
		''' is that key.
		''' </summary>
		Private Function PohybovaKartaFn(karta As IGrouping(Of Guid, PohybovaKarta)) As tTlacakNepohyblivaZasoba
			Dim ret As New tTlacakNepohyblivaZasoba(Me.Uow)
			' Assigning through XPObjectBase makes the row's Oid equal to the grouping key.
			CType(ret, XPObjectBase).Oid = karta.Key
			' Descriptive and price fields come from the group's last element; Last throws on an
			' empty sequence, but a GroupBy grouping always has at least one element.
			ret.CisloSkladu = karta.Last.CisloSkladu
			ret.CisloKarty = karta.Last.CisloKarty
			ret.NazovKarty = karta.Last.NazovKarty
			ret.NazovSkupiny = karta.Last.NazovSkupiny
			ret.HlavnyDodavatel = karta.Last.HlavnyDodavatel
			ret.KatalogoveCislo = karta.Last.KatalogoveCislo
			ret.OkamStav = karta.Last.OkamStav
			ret.DispStav = karta.Last.DispStav
			ret.SpodnyLimit = karta.Last.SpodnyLimit
			ret.DopZasoba = karta.Last.DopZasoba
			ret.NakupBezDPH = karta.Last.NakupBezDPH
			ret.Cena1 = karta.Last.Cena1
			ret.Cena2 = karta.Last.Cena2
			ret.Cena1DPH = karta.Last.Cena1DPH
			ret.Cena2DPH = karta.Last.Cena2DPH
			ret.Platnost = karta.Last.Platnost

			' Each balance is the first nonzero value in group order, or 0 when all are zero; for
			' example, PocStav values 0, 5, 7 give 5.
			ret.PocStavVMJ = karta.Where(Function(k) k.PocStav <> 0).Select(Function(k) k.PocStav).FirstOrDefault
			ret.PocStavVPriemCene = karta.Where(Function(k) k.PocStavVPC <> 0).Select(Function(k) k.PocStavVPC).FirstOrDefault

			ret.KonStavVMJ = karta.Where(Function(k) k.KonStav <> 0).Select(Function(k) k.KonStav).FirstOrDefault
			ret.KonStavVPriemCene = karta.Where(Function(k) k.KonStavVPC <> 0).Select(Function(k) k.KonStavVPC).FirstOrDefault

			' Each movement total adds the twelve numbered columns of every record in the group,
			' so two records with PE01=3 and PE12=4 give 7.
			ret.PohybPEvMJ = karta.Sum(Function(x) x.PE01 + x.PE02 + x.PE03 + x.PE04 + x.PE05 + x.PE06 + x.PE07 + x.PE08 + x.PE09 + x.PE10 + x.PE11 + x.PE12)
			ret.PohybPIvMJ = karta.Sum(Function(x) x.PI01 + x.PI02 + x.PI03 + x.PI04 + x.PI05 + x.PI06 + x.PI07 + x.PI08 + x.PI09 + x.PI10 + x.PI11 + x.PI12)
			ret.PohybVEvMJ = karta.Sum(Function(x) x.VE01 + x.VE02 + x.VE03 + x.VE04 + x.VE05 + x.VE06 + x.VE07 + x.VE08 + x.VE09 + x.VE10 + x.VE11 + x.VE12)
			ret.PohybVIvMJ = karta.Sum(Function(x) x.VI01 + x.VI02 + x.VI03 + x.VI04 + x.VI05 + x.VI06 + x.VI07 + x.VI08 + x.VI09 + x.VI10 + x.VI11 + x.VI12)

			Return ret
		End Function

		''' <summary>
		''' Builds a row from the caller's card details plus totals summed from grp by movement
		''' type; PohybVEvMJ is not assigned here.
		''' </summary>
		Private Function TempPohybPolozkyFn(oid As Guid, sklad As String, cislo As String, nazov As String, nazovSkupiny As String, hlavnyDodavatel As String, grp As IEnumerable(Of TempPohybPolozky)) As tTlacakNepohyblivaZasoba
			Dim ret As New tTlacakNepohyblivaZasoba(Me.Uow)
			CType(ret, XPObjectBase).Oid = oid
			ret.CisloSkladu = sklad
			ret.CisloKarty = cislo
			ret.NazovKarty = nazov
			ret.NazovSkupiny = nazovSkupiny
			ret.HlavnyDodavatel = hlavnyDodavatel

			' Sum over an empty filtered sequence yields 0, so a missing movement type contributes
			' nothing.
			ret.PohybPEvMJ = grp.Where(Function(x) x.Tpoh = eTpoh.PE).Sum(Function(x) x.SumPrijem)
			ret.PohybPIvMJ = grp.Where(Function(x) x.Tpoh = eTpoh.PI).Sum(Function(x) x.SumVydaj)
			ret.PohybVIvMJ = grp.Where(Function(x) x.Tpoh = eTpoh.PI).Sum(Function(x) x.SumPrijem)

			Return ret
		End Function

		''' <summary>
		''' Creates a row for a card with its identity stored in OidKarty rather than Oid, and
		''' carrying only descriptive text.
		''' </summary>
		Private Function PohybovaKartaPohybFn(oid As Guid, sklad As String, cislo As String, nazov As String, skupina As String, dodavatel As String) As tTlacakNepohyblivaZasoba
			Dim ret As New tTlacakNepohyblivaZasoba(Me.Uow)
			ret.OidKarty = oid
			ret.CisloSkladu = sklad
			ret.CisloKarty = cislo
			ret.NazovKarty = nazov
			ret.NazovSkupiny = skupina
			ret.HlavnyDodavatel = dodavatel

			' All four movement totals are set to zero explicitly.
			ret.PohybVEvMJ = 0
			ret.PohybVIvMJ = 0
			ret.PohybPEvMJ = 0
			ret.PohybPIvMJ = 0

			Return ret
		End Function

#End Region

	End Class

End Namespace
