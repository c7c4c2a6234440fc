' Declares the stored fields of a document as XPO properties: each getter returns a backing field,
' and each setter goes through SetPropertyValue so that XPO records the change. The attributes
' assign each property to a named group and to grid views, and supply a localized caption taken
' from the EcoSunDataRes resources. Derived values are computed in two ways. PersistentAlias
' properties hold a criteria expression over the related Polozky collection or other fields, and
' their getters evaluate that expression through EvaluateAlias. The rate-specific VAT sums are
' computed in memory from DphPolozkyPreTlac on every read. Setting Typ first calls the
' PredZmenouTypu callback, so a handler can react before the new type is stored.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDoklad
	Inherits tDokladFenrevelShop
	Implements iSchvalovanie

	<ShowInGrid(InGrid.Prehlad)>
	<GroupField("Dátumy")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DatumV", "Vystavenie")>
	Public Property DatumV As DateTime
		Get
			Return _DatumV
		End Get
		Set(value As DateTime)
			' SetPropertyValue assigns the backing field and raises the change notification only
			' when the new value differs from the old one. Every setter below uses this same
			' pattern, so writing to a backing field directly would bypass change tracking and the
			' saving of that value.
			SetPropertyValue(Of DateTime)("DatumV", _DatumV, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Prehlad)>
	<GroupField("Dátumy")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DatumDanPln", "Dátum daň.plnenia")>
	Public Property DatumDanPln As DateTime
		Get
			Return _DatumDanPln
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("DatumDanPln", _DatumDanPln, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Prehlad)>
	<GroupField("Kategorizácia")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Typ", "Typ dokladu")>
	Public Property Typ As tDokladTyp
		Get
			Return _typ
		End Get
		Set(value As tDokladTyp)
			' The callback runs before SetPropertyValue, so the handler sees Me still holding the
			' old _typ and receives the new type as an argument. The check uses IsNot, a reference
			' comparison, so assigning the same tDokladTyp instance again does not fire the
			' callback. If the handler throws an exception, the type is left unchanged.
			If PredZmenouTypu IsNot Nothing AndAlso value IsNot _typ Then PredZmenouTypu.Invoke(Me, value)
			SetPropertyValue(Of tDokladTyp)("Typ", _typ, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Prehlad)>
	<GroupField("Kategorizácia")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "KodTypPohybuPF", "Kód typu dokladu na PF")>
	Public Property KodTypPohybuPF As Integer
		Get
			Return _KodTypPohybuPF
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("KodTypPohybuPF", _KodTypPohybuPF, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Prehlad)>
	<GroupField("Príznaky")>
	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "Dph68d", "DPH podľa par.68d")>
	Public Property Dph68d As Boolean
		Get
			Return _dph68d
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("Dph68d", _dph68d, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Dobropis", "Dobropis/Ťarchopis")>
	<GroupField("Príznaky")>
	Public Property Dobropis As Boolean
		Get
			Return _dobropis
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("Dobropis", _dobropis, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Kategorizácia")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "NazovScan", "Identifikátor skenera")>
	Public Property NazovScan As String
		Get
			Return _nazovScan
		End Get
		Set(value As String)
			' The scanner identifiers and the scanner download flags are plain stored values.
			' Nothing in this class keeps StiahnutyScan, NazovStiahnutyScan and StiahnutyScanStav
			' consistent with each other, so the code that sets them must do so.
			SetPropertyValue(Of String)("NazovScan", _nazovScan, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Kategorizácia")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "NazovScan2", "Identifikátor skenera 2")>
	Public Property NazovScan2 As String
		Get
			Return _nazovScan2
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NazovScan2", _nazovScan2, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PocetBalikov", "Počet balíkov")>
	<GroupField("Balíky")>
	Public Property PocetBalikov As Integer
		Get
			Return _pocetBalikov
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("PocetBalikov", _pocetBalikov, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DatumBalikov", "Dátum balenia")>
	<GroupField("Balíky")>
	<Nekopirovat>
	Public Property DatumBalikov As Date
		Get
			Return _datumBalikov
		End Get
		Set(value As Date)
			' These package values are stored exactly as assigned. The weights and dimensions are
			' free-form strings that this class never parses, and PocetBalikov is not checked
			' against them.
			SetPropertyValue(Of Date)("DatumBalikov", _datumBalikov, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Balíky")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "HmotnostiBalikov", "Hmotnosti balíkov")>
	Public Property HmotnostiBalikov As String
		Get
			Return _hmotnostiBalikov
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("HmotnostiBalikov", _hmotnostiBalikov, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Balíky")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "SirkyBalikov", "Šírky balíkov")>
	Public Property SirkyBalikov As String
		Get
			Return _SirkyBalikov
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("SirkyBalikov", _SirkyBalikov, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Balíky")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VyskyBalikov", "Výšky balíkov")>
	Public Property VyskyBalikov As String
		Get
			Return _VyskyBalikov
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("VyskyBalikov", _VyskyBalikov, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Balíky")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DlzkyBalikov", "Dĺžky balíkov")>
	Public Property DlzkyBalikov As String
		Get
			Return _DlzkyBalikov
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DlzkyBalikov", _DlzkyBalikov, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Kategorizácia")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "NazovStiahnutyScan", "Identifikátor skenera, stiahnutie")>
	Public Property NazovStiahnutyScan As String
		Get
			Return _nazovStiahnutyScan
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("NazovStiahnutyScan", _nazovStiahnutyScan, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Kategorizácia")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "StiahnutyScan", "Stiahnutý do skenera")>
	Public Property StiahnutyScan As Boolean
		Get
			Return _stiahnutyScan
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("StiahnutyScan", _stiahnutyScan, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "StavImportu", "Stav importu")>
	Public Property StavImportu As eStavImportuDokladu
		Get
			Return _stavImportu
		End Get
		Set(value As eStavImportuDokladu)
			SetPropertyValue(Of eStavImportuDokladu)("StavImportu", _stavImportu, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Kategorizácia")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "StiahnutyScanStav", "Stav stiahnutia do skenera")>
	Public Property StiahnutyScanStav As eStavStiahnutyScan
		Get
			Return _stiahnutyScanStav
		End Get
		Set(value As eStavStiahnutyScan)
			SetPropertyValue(Of eStavStiahnutyScan)("StiahnutyScanStav", _stiahnutyScanStav, value)
		End Set
	End Property

	<NonPersistent>
	<GroupField("Čísla")>
	<ShowInGrid(InGrid.Detail)>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener")>
	Public Overridable ReadOnly Property CisloDokladuPreScan As String
		Get
			Return String.Empty
		End Get
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VFPSumaBez0", "VFP SumaBez0")>
	Public Property VfpSumaBez0 As Decimal
		Get
			Return _vfpSumaBez0
		End Get
		Set(value As Decimal)
			' Only VfpSumaDphS from the VFP amounts is read anywhere else in this class, in the
			' RozdielCelkom alias. The other VFP amounts are held without being used by any
			' computation here.
			SetPropertyValue(Of Decimal)("VfpSumaBez0", _vfpSumaBez0, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpSumaBezM", "VFP SumaBezM")>
	Public Property VfpSumaBezM As Decimal
		Get
			Return _vfpSumaBezM
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpSumaBezM", _vfpSumaBezM, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpSumaBezV", "VFP SumaBezV")>
	Public Property VfpSumaBezV As Decimal
		Get
			Return _vfpSumaBezV
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpSumaBezV", _vfpSumaBezV, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpScDphV", "VFP ScDphV")>
	Public Property VfpScDphV As Decimal
		Get
			Return _vfpScDphV
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpScDphV", _vfpScDphV, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpScDphM", "VFP ScDphM")>
	Public Property VfpScDphM As Decimal
		Get
			Return _vfpScDphM
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpScDphM", _vfpScDphM, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpSumaDphM", "VFP SumaDphM")>
	Public Property VfpSumaDphM As Decimal
		Get
			Return _vfpSumaDphM
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpSumaDphM", _vfpSumaDphM, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpSumaDphV", "VFP SumaDphV")>
	Public Property VfpSumaDphV As Decimal
		Get
			Return _vfpSumaDphV
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpSumaDphV", _vfpSumaDphV, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpSumaDphS", "VFP SumaDphS")>
	Public Property VfpSumaDphS As Decimal
		Get
			Return _vfpSumaDphS
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpSumaDphS", _vfpSumaDphS, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "VfpSumaZah", "VFP SumaZah")>
	Public Property VfpSumaZah As Decimal
		Get
			Return _vfpSumaZah
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("VfpSumaZah", _vfpSumaZah, value)
		End Set
	End Property

	''' <summary>
	''' The status is computed only over items whose storage position building starts with 'A',
	''' including names such as 'A2'. If the sum of Prijem + Vydaj equals the sum of MnozstvoScan,
	''' the result is 'OK'. Example: if the quantities total 10 and the scans total 10, the result
	''' is 'OK'. If the scans total 4, it is 'Čiastočne v poriadku'. If there are no A items, the
	''' result is 'Bez kontroly'. Both sums being 0 also counts as equal, so an A item with zero
	''' quantity gives 'OK'.
	''' </summary>
	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Príznaky")>
	<PersistentAlias("iif(PolozkaNaPoziciiA And ([Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'A')].Sum(Prijem + Vydaj) = [Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'A')].Sum(MnozstvoScan)), 'OK', PolozkaNaPoziciiA And ([Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'A')].Sum(MnozstvoScan) <> 0), 'Čiastočne v poriadku', 'Bez kontroly')")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "KontrolaScanPoziciaA", "Vybavené A")>
	Public ReadOnly Property KontrolaScanPoziciaA As String
		Get
			' EvaluateAlias evaluates the alias expression above against this object, and CStr
			' converts the result. Because the expression is declared as a PersistentAlias, the
			' same status can also be used in XPO criteria and sorting.
			Return CStr(EvaluateAlias("KontrolaScanPoziciaA"))
		End Get
	End Property

	''' <summary>
	''' This is the same expression as KontrolaScanPoziciaA with the building prefix 'B'. When
	''' changing the rule, change both aliases together so that the A and B columns stay comparable.
	''' </summary>
	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Príznaky")>
	<PersistentAlias("iif(PolozkaNaPoziciiB And ([Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'B')].Sum(Prijem + Vydaj) = [Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'B')].Sum(MnozstvoScan)), 'OK', PolozkaNaPoziciiB And ([Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'B')].Sum(MnozstvoScan) <> 0), 'Čiastočne v poriadku', 'Bez kontroly')")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "KontrolaScanPoziciaB", "Vybavené B")>
	Public ReadOnly Property KontrolaScanPoziciaB As String
		Get
			Return CStr(EvaluateAlias("KontrolaScanPoziciaB"))
		End Get
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Príznaky")>
	<PersistentAlias("[Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'A')].Count > 0")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PolozkaNaPoziciiA", "Položka na pozícii A")>
	Public ReadOnly Property PolozkaNaPoziciiA As Boolean
		Get
			Return CBool(EvaluateAlias("PolozkaNaPoziciiA"))
		End Get
	End Property

	<ShowInGrid(InGrid.Vsetky)>
	<GroupField("Príznaky")>
	<PersistentAlias("[Polozky][StartsWith(SkladKarta.SkladovaPozicia.Budova, 'B')].Count > 0")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PolozkaNaPoziciiB", "Položka na pozícii B")>
	Public ReadOnly Property PolozkaNaPoziciiB As Boolean
		Get
			Return CBool(EvaluateAlias("PolozkaNaPoziciiB"))
		End Get
	End Property

	<GroupField("VFP")>
	<ShowInGrid(InGrid.Prehlad)>
	<PersistentAlias("Celkom-VfpSumaDphS")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "RozdielCelkom", "Rozdiel celkom")>
	Public ReadOnly Property RozdielCelkom As Decimal
		Get
			' CDec converts the evaluated alias result. The getter always re-evaluates the
			' expression against the current Celkom and VfpSumaDphS, so the value never goes stale
			' after either of them changes.
			Return CDec(EvaluateAlias("RozdielCelkom"))
		End Get
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladKorekcia", "Korekcia základu")>
	Public Property ZakladKorekcia As Double
		Get
			' The correction amounts are stored exactly as entered. Nothing in this class applies
			' them to Zaklad, the VAT amounts or RozdielCelkom.
			Return _ZakladKorekcia
		End Get
		Set(value As Double)
			SetPropertyValue(Of Double)("ZakladKorekcia", _ZakladKorekcia, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphKorekcia", "Korekcia Dph")>
	Public Property DphKorekcia As Decimal
		Get
			Return _DphKoekcia
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("DphKorekcia", _DphKoekcia, value)
		End Set
	End Property

	<GroupField("VFP")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomKorekcia", "Korekcia celkom")>
	Public Property CelkomKorekcia As Decimal
		Get
			Return _CelkomKorekcia
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("CelkomKorekcia", _CelkomKorekcia, value)
		End Set
	End Property

	''' <summary>
	''' The rate summaries ZakladNulova, ZakladZnizena, ZakladZakladna, Zaklad and DphZnizena are
	''' stored values that callers must set. Unlike the read-only 5% and 19% sums below, they are
	''' not recalculated from the VAT items here.
	''' </summary>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladNulova", "Základ nulová")>
	<GroupField("Sumár|Tuzemská mena")>
	Public Property ZakladNulova As Decimal
		Get
			Return _ZakladNulova
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ZakladNulova", _ZakladNulova, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZnizena", "Základ znížená")>
	<GroupField("Sumár|Tuzemská mena")>
	Public Property ZakladZnizena As Decimal
		Get
			Return _ZakladZnizena
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ZakladZnizena", _ZakladZnizena, value)
		End Set
	End Property

	<GroupField("Sumár|Tuzemská mena")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZnizena1", "Základ znížená 5%")>
	Public ReadOnly Property ZakladZnizena1 As Decimal
		Get
			' The null-conditional operator makes the whole chain evaluate to Nothing when
			' DphPolozkyPreTlac is Nothing, and If(..., 0D) then returns 0. Example: 5% items with
			' a Zaklad of 100 and 20, plus a 19% item with a Zaklad of 50, give 120. The rate
			' comparison is exact, so 5.5 would not match. An empty collection also sums to 0.
			Return If(DphPolozkyPreTlac?.Where(Function(x) x.PercentoDph = 5).Select(Function(x) x.Zaklad).Sum(), 0D)
		End Get
	End Property

	<GroupField("Sumár|Tuzemská mena")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZnizena2", "Základ znížená 19%")>
	Public ReadOnly Property ZakladZnizena2 As Decimal
		Get
			' This is the same in-memory sum as ZakladZnizena1, but for items whose PercentoDph is
			' exactly 19. In the example above, it gives 50.
			Return If(DphPolozkyPreTlac?.Where(Function(x) x.PercentoDph = 19).Select(Function(x) x.Zaklad).Sum(), 0D)
		End Get
	End Property

	<GroupField("Sumár|Cudzia mena")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmZakladZnizena1", "CM základ znížená 5%")>
	Public ReadOnly Property CmZakladZnizena1 As Decimal
		Get
			' This sums CmZaklad, the foreign-currency base, instead of Zaklad, for items whose
			' PercentoDph is exactly 5. The value is recomputed from the VAT items on every read
			' and is never stored.
			Return If(DphPolozkyPreTlac?.Where(Function(x) x.PercentoDph = 5).Select(Function(x) x.CmZaklad).Sum(), 0D)
		End Get
	End Property

	<GroupField("Sumár|Cudzia mena")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CmZakladZnizena2", "CM základ znížená 19%")>
	Public ReadOnly Property CmZakladZnizena2 As Decimal
		Get
			' This is the foreign-currency base for items whose PercentoDph is exactly 19. It
			' falls back to 0 when DphPolozkyPreTlac is Nothing.
			Return If(DphPolozkyPreTlac?.Where(Function(x) x.PercentoDph = 19).Select(Function(x) x.CmZaklad).Sum(), 0D)
		End Get
	End Property

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZakladna", "Základ základná")>
	<GroupField("Sumár|Tuzemská mena")>
	Public Property ZakladZakladna As Decimal
		Get
			Return _zakladZakladna
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ZakladZakladna", _zakladZakladna, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zaklad1", "Základ")>
	<GroupField("Sumár|Tuzemská mena")>
	Public Property Zaklad As Decimal
		Get
			Return _zaklad
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("Zaklad", _zaklad, value)
		End Set
	End Property

	''' <summary>
	''' The stored DphZnizena is independent of the derived DphZnizena1. Assigning one does not
	''' update the other, so any agreement between them depends on the code that fills these values.
	''' </summary>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZnizena", "DPH znížená")>
	<GroupField("Sumár|Tuzemská mena")>
	Public Property DphZnizena As Decimal
		Get
			Return _DphZnizena
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("DphZnizena", _DphZnizena, value)
		End Set
	End Property

	<GroupField("Sumár|Tuzemská mena")>
	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZnizena1", "DPH znížená 5%")>
	Public ReadOnly Property DphZnizena1 As Decimal
		Get
			' This sums the Dph amount of items whose PercentoDph is exactly 5. Example: items
			' with a Dph of 5.00 and 1.00 give 6.00. When DphPolozkyPreTlac is Nothing or empty,
			' the result is 0.
			Return If(DphPolozkyPreTlac?.Where(Function(x) x.PercentoDph = 5).Select(Function(x) x.Dph).Sum(), 0D)
		End Get
	End Property
End Class
