' Exposes the unbound ("Neviazana") selling-price slots of a card as XPO persistent properties,
' grouped for the UI under "Predajné Ceny" with one subgroup per slot number. Stored values come
' straight from private backing fields declared in another part of the partial class. Every setter
' goes through XPO's SetPropertyValue, which assigns the field only when the value differs and
' then raises the change notification. The price, old-price, validity and markup members of slots
' 2 to 5 implement IOasisCeny, so code typed against that interface reads and writes these same
' fields. The derived markup figures of slots 2 to 5 are never stored; each read asks Katalog with
' the slot number and this card.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Export.Xl
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting.Native
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.App
Imports ObneDor.Fw.Win.App.Globals
Imports System.Timers
Imports System.Xml.Serialization
Imports System.Xml.XPath
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Partial Public Class tKarta
	Inherits XpoEcoSunStav
	Implements IOasisCeny

#Region "Ceny neviazané"
	''' <summary>
	''' Unlike Blokovana1Neviazana, the price-kind selector carries ShowInGrid(InGrid.Vsetky) rather
	''' than VsetkyKarty and is flagged for bulk change keyed by the Oid column; DruhCeny2Neviazana
	''' to DruhCeny4Neviazana repeat the same pair of attributes.
	''' </summary>
	<ObneDor.Fw.Data.ShowInGrid(InGrid.Vsetky)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 1")>
	<ObneDor.Fw.Data.HromadnaZmenaPovolena(FmColName:="Oid")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny1", "Druh ceny N 1")>
	Public Property DruhCeny1Neviazana As eDruhCeny
		Get
			Return _druhCeny1Neviazana
		End Get
		Set
			' The first argument is the name XPO reports in the change notification, so handlers
			' that react to one member compare against this string rather than against the
			' property itself.
			SetPropertyValue(Of eDruhCeny)("DruhCeny1Neviazana", _druhCeny1Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Carries only the group and display-name attributes, unlike the price members that also carry
	''' ShowInGrid and OpravnenieStlpca.
	''' </summary>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 1")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana1", "Blokovaná cena N 1")>
	Public Property Blokovana1Neviazana As Boolean
		Get
			Return _blokovana1Neviazana
		End Get
		Set
			SetPropertyValue(Of Boolean)("Blokovana1Neviazana", _blokovana1Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Public name CenaDph2 is backed by _cenaDph2Neviazana; the Implements clause binds it to
	''' IOasisCeny.CenaDph2, so interface callers land on this unbound field.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph2", "Cena N 2 s DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph2 As Decimal Implements IOasisCeny.CenaDph2
		Get
			Return _cenaDph2Neviazana
		End Get
		Set
			' The notification name here is "CenaDph2Neviazana", not the public name CenaDph2; the
			' same holds for every IOasisCeny member below, so name-based subscribers must use the
			' string passed in the setter.
			SetPropertyValue(Of Decimal)("CenaDph2Neviazana", _cenaDph2Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Each setter stores only its own field; nothing here derives CenaBezDph2 from CenaDph2 or the
	''' reverse, so keeping the pair consistent is left to the callers.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph2", "Cena N 2 bez DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph2 As Decimal Implements IOasisCeny.CenaBezDph2
		Get
			Return _cenaBezDph2Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph2Neviazana", _cenaBezDph2Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' The S pair is displayed as the old price and, like the validity date, is marked Nekopirovat,
	''' while the current prices and the markup are not.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph2S", "Cena N 2 s DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ObneDor.Fw.Data.ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph2S As Decimal Implements IOasisCeny.CenaDph2S
		Get
			Return _CenaDph2SNeviazana
		End Get
		Set
			' Writing the old price leaves the current price fields untouched; any move of a
			' current value into this field happens outside these accessors.
			SetPropertyValue(Of Decimal)("CenaDph2SNeviazana", _CenaDph2SNeviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph2S", "Cena N 2 bez DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph2S As Decimal Implements IOasisCeny.CenaBezDph2S
		Get
			Return _CenaBezDph2SNeviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph2SNeviazana", _CenaBezDph2SNeviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Date is a non-nullable value type, so "no validity" cannot be Nothing here; assigning
	''' Nothing in VB stores Date.MinValue instead.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny2", "Platnosť ceny N 2")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ObneDor.Fw.Data.Nekopirovat>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property PlatnostCeny2 As Date Implements IOasisCeny.PlatnostCeny2
		Get
			Return _platnostCeny2Neviazana
		End Get
		Set
			SetPropertyValue(Of Date)("PlatnostCeny2Neviazana", _platnostCeny2Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' The stored markup for slot 2, kept separate from the two read-only figures below that
	''' Katalog computes on demand.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka2", "Prirážka N 2")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property Prirazka2 As Decimal Implements IOasisCeny.Prirazka2
		Get
			Return _prirazka2Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("Prirazka2Neviazana", _prirazka2Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Has no setter and no backing field, so this class never stores the value; each grid refresh
	''' calls Katalog again for every row shown.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka2Neviazana", "Aktuálna prirážka N 2")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public ReadOnly Property AktualnaPrirazka2Neviazana As Decimal
		Get
			' The literal 2 selects which slot Katalog evaluates and Me passes this card, so the
			' result can depend on its stored fields; changing the literal makes the column show
			' another slot's figure.
			Return Katalog.DajAktualnuPrirazku(2, Me)
		End Get
	End Property

	''' <summary>
	''' Counterpart of AktualnaPrirazka2Neviazana that asks Katalog for the markup value instead of
	''' the current markup, with the same slot number.
	''' </summary>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky2", "Hodnota prirážky N 2")>
	Public ReadOnly Property HodnotaPrirazky2 As Decimal
		Get
			' Nothing is cached, so the result reflects the card at the moment of reading; the
			' setters here raise no notification for this computed member when its inputs change.
			Return Katalog.DajHodnotuPrirazky(2, Me)
		End Get
	End Property


	''' <summary>
	''' Outside IOasisCeny, so interface consumers see the slot 2 prices but neither their price
	''' kind nor the blocked flag.
	''' </summary>
	<ObneDor.Fw.Data.HromadnaZmenaPovolena(FmColName:="Oid")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny2", "Druh ceny N 2")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<ShowInGrid(InGrid.Vsetky)>
	Public Property DruhCeny2Neviazana As eDruhCeny
		Get
			Return _druhCeny2Neviazana
		End Get
		Set
			SetPropertyValue(Of eDruhCeny)("DruhCeny2Neviazana", _druhCeny2Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Setting the blocked flag changes no price field in these accessors; any effect it has is
	''' applied by code that reads it.
	''' </summary>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 2")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana2", "Blokovaná cena N 2")>
	Public Property Blokovana2Neviazana As Boolean
		Get
			Return _blokovana2Neviazana
		End Get
		Set
			SetPropertyValue(Of Boolean)("Blokovana2Neviazana", _blokovana2Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Slot 3 repeats slot 2 member for member with the digit 3 in the backing field, the
	''' notification string and the Implements target; when editing a slot all three must change
	''' together.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph3", "Cena N 3 s DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph3 As Decimal Implements IOasisCeny.CenaDph3
		Get
			Return _cenaDph3Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaDph3Neviazana", _cenaDph3Neviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph3", "Cena N 3 bez DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph3 As Decimal Implements IOasisCeny.CenaBezDph3
		Get
			Return _cenaBezDph3Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph3Neviazana", _cenaBezDph3Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Old price with VAT for slot 3, marked Nekopirovat like its slot 2 counterpart.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph3S", "Cena N 3 s DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ObneDor.Fw.Data.ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph3S As Decimal Implements IOasisCeny.CenaDph3S
		Get
			Return _CenaDph3SNeviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaDph3SNeviazana", _CenaDph3SNeviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph3S", "Cena N 3 bez DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph3S As Decimal Implements IOasisCeny.CenaBezDph3S
		Get
			Return _CenaBezDph3SNeviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph3SNeviazana", _CenaBezDph3SNeviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Non-nullable Date as in slot 2, so an unset slot 3 validity reads as Date.MinValue.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny3", "Platnosť ceny N 3")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ObneDor.Fw.Data.Nekopirovat>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property PlatnostCeny3 As Date Implements IOasisCeny.PlatnostCeny3
		Get
			Return _platnostCeny3Neviazana
		End Get
		Set
			SetPropertyValue(Of Date)("PlatnostCeny3Neviazana", _platnostCeny3Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Stored markup for slot 3, the value a user enters, as opposed to the Katalog figures that
	''' follow.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka3", "Prirážka N 3")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property Prirazka3 As Decimal Implements IOasisCeny.Prirazka3
		Get
			Return _prirazka3Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("Prirazka3Neviazana", _prirazka3Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Computed on every read, not persisted, same pattern as slot 2.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka3Neviazana", "Aktuálna prirážka N 3")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public ReadOnly Property AktualnaPrirazka3Neviazana As Decimal
		Get
			' Passes slot 3 and this card to Katalog.
			Return Katalog.DajAktualnuPrirazku(3, Me)
		End Get
	End Property

	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky3", "Hodnota prirážky N 3")>
	Public ReadOnly Property HodnotaPrirazky3 As Decimal
		Get
			Return Katalog.DajHodnotuPrirazky(3, Me)
		End Get
	End Property

	''' <summary>
	''' Price kind for slot 3, again shown in every grid and open to bulk change by Oid.
	''' </summary>
	<ObneDor.Fw.Data.HromadnaZmenaPovolena(FmColName:="Oid")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny3", "Druh ceny N 3")>
	<ShowInGrid(InGrid.Vsetky)>
	Public Property DruhCeny3Neviazana As eDruhCeny
		Get
			Return _druhCeny3Neviazana
		End Get
		Set
			SetPropertyValue(Of eDruhCeny)("DruhCeny3Neviazana", _druhCeny3Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Blocked flag for slot 3, with no grid or permission attribute.
	''' </summary>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 3")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana3", "Blokovaná cena N 3")>
	Public Property Blokovana3Neviazana As Boolean
		Get
			Return _blokovana3Neviazana
		End Get
		Set
			SetPropertyValue(Of Boolean)("Blokovana3Neviazana", _blokovana3Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Slot 4 follows the same layout; its Implements targets are the IOasisCeny members ending in
	''' 4.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph4", "Cena N 4 s DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph4 As Decimal Implements IOasisCeny.CenaDph4
		Get
			Return _cenaDph4Neviazana
		End Get
		Set
			' Notification name "CenaDph4Neviazana" differs from the public name CenaDph4.
			SetPropertyValue(Of Decimal)("CenaDph4Neviazana", _cenaDph4Neviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph4", "Cena N 4 bez DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph4 As Decimal Implements IOasisCeny.CenaBezDph4
		Get
			Return _cenaBezDph4Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph4Neviazana", _cenaBezDph4Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Old price with VAT for slot 4, marked Nekopirovat.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph4S", "Cena N 4 s DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ObneDor.Fw.Data.ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph4S As Decimal Implements IOasisCeny.CenaDph4S
		Get
			Return _CenaDph4SNeviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaDph4SNeviazana", _CenaDph4SNeviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph4S", "Cena N 4 bez DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph4S As Decimal Implements IOasisCeny.CenaBezDph4S
		Get
			Return _CenaBezDph4SNeviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph4SNeviazana", _CenaBezDph4SNeviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Slot 4 validity, Date.MinValue when unset.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny4", "Platnosť ceny N 4")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ObneDor.Fw.Data.Nekopirovat>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property PlatnostCeny4 As Date Implements IOasisCeny.PlatnostCeny4
		Get
			Return _platnostCeny4Neviazana
		End Get
		Set
			SetPropertyValue(Of Date)("PlatnostCeny4Neviazana", _platnostCeny4Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Stored markup for slot 4 that feeds nothing here directly; the derived values come from
	''' Katalog.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka4", "Prirážka N 4")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property Prirazka4 As Decimal Implements IOasisCeny.Prirazka4
		Get
			Return _prirazka4Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("Prirazka4Neviazana", _prirazka4Neviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka4Neviazana", "Aktuálna prirážka N 4")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public ReadOnly Property AktualnaPrirazka4Neviazana As Decimal
		Get
			' Slot number 4 is what distinguishes this call from the other slots' identical
			' getters.
			Return Katalog.DajAktualnuPrirazku(4, Me)
		End Get
	End Property

	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky4", "Hodnota prirážky N 4")>
	Public ReadOnly Property HodnotaPrirazky4 As Decimal
		Get
			Return Katalog.DajHodnotuPrirazky(4, Me)
		End Get
	End Property

	''' <summary>
	''' Price kind for slot 4, bulk-changeable by Oid like slots 1 to 3.
	''' </summary>
	<ObneDor.Fw.Data.HromadnaZmenaPovolena(FmColName:="Oid")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "DruhCeny4", "Druh ceny N 4")>
	<ShowInGrid(InGrid.Vsetky)>
	Public Property DruhCeny4Neviazana As eDruhCeny
		Get
			Return _druhCeny4Neviazana
		End Get
		Set
			SetPropertyValue(Of eDruhCeny)("DruhCeny4Neviazana", _druhCeny4Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Blocked flag for slot 4.
	''' </summary>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 4")>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Blokovana4", "Blokovaná cena N 4")>
	Public Property Blokovana4Neviazana As Boolean
		Get
			Return _blokovana4Neviazana
		End Get
		Set
			SetPropertyValue(Of Boolean)("Blokovana4Neviazana", _blokovana4Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Slot 5 has the price, old-price, validity and markup members and the two Katalog figures,
	''' all bound to IOasisCeny members ending in 5.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph5", "Cena N 5 s DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph5 As Decimal Implements IOasisCeny.CenaDph5
		Get
			Return _cenaDph5Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaDph5Neviazana", _cenaDph5Neviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph5", "Cena N 5 bez DPH")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph5 As Decimal Implements IOasisCeny.CenaBezDph5
		Get
			Return _cenaBezDph5Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph5Neviazana", _cenaBezDph5Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Old price with VAT for slot 5, marked Nekopirovat.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaDph5S", "Cena N 5 s DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ObneDor.Fw.Data.ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaDph5S As Decimal Implements IOasisCeny.CenaDph5S
		Get
			Return _CenaDph5SNeviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaDph5SNeviazana", _CenaDph5SNeviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph5S", "Cena N 5 bez DPH stará")>
	<FormatField(eFormatField.Cena)>
	<ObneDor.Fw.Data.Nekopirovat()>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ObneDor.Fw.Data.ShowInGrid(InGrid.VsetkyKarty)>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	Public Property CenaBezDph5S As Decimal Implements IOasisCeny.CenaBezDph5S
		Get
			Return _CenaBezDph5SNeviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("CenaBezDph5SNeviazana", _CenaBezDph5SNeviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Slot 5 validity; like every slot, a non-nullable Date.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "PlatnostCeny5", "Platnosť ceny N 5")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ObneDor.Fw.Data.Nekopirovat>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property PlatnostCeny5 As Date Implements IOasisCeny.PlatnostCeny5
		Get
			Return _platnostCeny5Neviazana
		End Get
		Set
			SetPropertyValue(Of Date)("PlatnostCeny5Neviazana", _platnostCeny5Neviazana, Value)
		End Set
	End Property

	''' <summary>
	''' Stored markup for slot 5.
	''' </summary>
	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "Prirazka5", "Prirážka N 5")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public Property Prirazka5 As Decimal Implements IOasisCeny.Prirazka5
		Get
			Return _prirazka5Neviazana
		End Get
		Set
			SetPropertyValue(Of Decimal)("Prirazka5Neviazana", _prirazka5Neviazana, Value)
		End Set
	End Property

	<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "AktualnaPrirazka5Neviazana", "Aktuálna prirážka N 5")>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public ReadOnly Property AktualnaPrirazka5Neviazana As Decimal
		Get
			' Katalog is asked for slot 5 with this card; the value is recomputed on each read.
			Return Katalog.DajAktualnuPrirazku(5, Me)
		End Get
	End Property

	''' <summary>
	''' Markup value for slot 5 from DajHodnotuPrirazky, the last computed figure in this set.
	''' </summary>
	<ObneDor.Fw.Data.GroupField("Predajné Ceny|Cena 5")>
	<ObneDor.Fw.Data.OpravnenieStlpca("VidietPredajneCeny")>
	<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HodnotaPrirazky5", "Hodnota prirážky N 5")>
	<ShowInGrid(InGrid.VsetkyKarty)>
	Public ReadOnly Property HodnotaPrirazky5 As Decimal
		Get
			Return Katalog.DajHodnotuPrirazky(5, Me)
		End Get
	End Property
#End Region

End Class
