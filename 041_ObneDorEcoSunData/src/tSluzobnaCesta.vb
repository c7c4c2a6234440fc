' Defines the business trip record as a persistent object of the DevExpress XPO library, holding
' trip dates, places, border crossings, vehicle, odometer readings and reimbursement amounts.
' Several route fields are marked NonPersistent and live only in memory, while derived values come
' from PersistentAlias expressions read back through EvaluateAlias. SkutocnaSpotreba instead runs
' three live queries over the same unit of work to compute measured fuel use for the trip's
' vehicle. Before each save, OnSaving copies the trip's vehicle onto its tNakladSC cost rows,
' which keeps the vehicle filters in those queries consistent with the trip. The nested
' FieldsClass builds typed criteria operands so filters can name these properties without
' hand-written strings.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Služobná cesta
''' </summary>
<NazovTabulky("Služobná cesta", "Služobné cesty")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.StrankovyNeverzovany)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
Partial Public Class tSluzobnaCesta
	Inherits XpoEcoSun

	''' <summary>
	''' Shared slots that hold form types for editing and grid display; NonPersistent keeps XPO from
	''' treating them as columns.
	''' </summary>
	<NonPersistent()>
	Public Shared EditForm As Type
	<NonPersistent()>
	Public Shared GridForm As Type

	''' <summary>
	''' Every instance must be built with a session, and the constructor hands a fresh
	''' tSluzobnaCestaValidator, routed through ValidatorGlobal.PridajValidator, to InitValidator.
	''' </summary>
	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
		InitValidator(ValidatorGlobal.PridajValidator(New tSluzobnaCestaValidator))
	End Sub

	Private _datum As Date
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "Datum", "Dátum")>
	Public Property Datum As Date
		Get
			Return _datum
		End Get
		Set(value As Date)
			' SetPropertyValue is the XPO setter that stores the value and raises change
			' notification; the string passed must match the property name exactly, or tracking
			' and criteria by name will not line up.
			SetPropertyValue("Datum", _datum, value)
		End Set
	End Property

	Private _odchodStart As Date
	''' <summary>
	''' NonPersistent: this and the other route helpers down to MestoCielSC are kept only in memory,
	''' so their values are lost once the object is reloaded from the database.
	''' </summary>
	<NonPersistent()>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "OdchodStart", "OdchodStart")>
	Public Property OdchodStart As Date
		Get
			Return _odchodStart
		End Get
		Set(value As Date)
			SetPropertyValue("OdchodStart", _odchodStart, value)
		End Set
	End Property

	Private _prichodCiel As Date
	<NonPersistent()>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "PrichodCiel", "PrichodCiel")>
	Public Property PrichodCiel As Date
		Get
			Return _prichodCiel
		End Get
		Set(value As Date)
			SetPropertyValue("PrichodCiel", _prichodCiel, value)
		End Set
	End Property

	Private _odchodCiel As Date
	<NonPersistent()>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "OdchodCiel", "OdchodCiel")>
	Public Property OdchodCiel As Date
		Get
			Return _odchodCiel
		End Get
		Set(value As Date)
			SetPropertyValue("OdchodCiel", _odchodCiel, value)
		End Set
	End Property

	Private _prichodStart As Date
	<NonPersistent()>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "PrichodStart", "PrichodStart")>
	Public Property PrichodStart As Date
		Get
			Return _prichodStart
		End Get
		Set(value As Date)
			SetPropertyValue("PrichodStart", _prichodStart, value)
		End Set
	End Property

	Private _mestoStart As tMesto
	<NonPersistent()>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "MestoStart", "MestoStart")>
	Public Property MestoStart As tMesto
		Get
			Return _mestoStart
		End Get
		Set(value As tMesto)
			SetPropertyValue("MestoStart", _mestoStart, value)
		End Set
	End Property

	Private _mestoCiel As tMesto
	<NonPersistent()>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "MestoCiel", "MestoCiel")>
	Public Property MestoCiel As tMesto
		Get
			Return _mestoCiel
		End Get
		Set(value As tMesto)
			SetPropertyValue("MestoCiel", _mestoCiel, value)
		End Set
	End Property

	Private _mestoCielSC As tMesto
	<NonPersistent()>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "MestoCielSC", "MestoCielSC")>
	Public Property MestoCielSC As tMesto
		Get
			Return _mestoCielSC
		End Get
		Set(value As tMesto)
			SetPropertyValue("MestoCielSC", _mestoCielSC, value)
		End Set
	End Property

	''' <summary>
	''' Unlike the route helpers above, the address fields and everything below them without
	''' NonPersistent are stored columns.
	''' </summary>
	Private _adresaOdchod As String
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "AdresaOdchod", "AdresaOdchod")>
	Public Property AdresaOdchod As String
		Get
			Return _adresaOdchod
		End Get
		Set(value As String)
			SetPropertyValue("AdresaOdchod", _adresaOdchod, value)
		End Set
	End Property

	Private _adresaHranicPrechod As String
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "AdresaHranicPrechod", "Hraničný prechod")>
	Public Property AdresaHranicPrechod As String
		Get
			Return _adresaHranicPrechod
		End Get
		Set(value As String)
			SetPropertyValue("AdresaHranicPrechod", _adresaHranicPrechod, value)
		End Set
	End Property

	Private _hranicPrechodStat As tStat
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "HranicPrechodStat", "Hraničný prechod štát")>
	Public Property HranicPrechodStat As tStat
		Get
			Return _hranicPrechodStat
		End Get
		Set(value As tStat)
			SetPropertyValue("HranicPrechodStat", _hranicPrechodStat, value)
		End Set
	End Property

	Private _adresaPrichod As String
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "AdresaPrichod", "AdresaPrichod")>
	Public Property AdresaPrichod As String
		Get
			Return _adresaPrichod
		End Get
		Set(value As String)
			SetPropertyValue("AdresaPrichod", _adresaPrichod, value)
		End Set
	End Property

	Private _adresaCiel As String
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "AdresaCiel", "AdresaPrichod")>
	Public Property AdresaCiel As String
		Get
			Return _adresaCiel
		End Get
		Set(value As String)
			SetPropertyValue("AdresaCiel", _adresaCiel, value)
		End Set
	End Property

	Private _sCOdchod As Date
	''' <summary>
	''' The SC-prefixed properties carry ShowInGrid with InGrid.OnlyGrid, while the two
	''' border-crossing flags below use InGrid.All.
	''' </summary>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCOdchod", "Odchod")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCOdchod As Date
		Get
			Return _sCOdchod
		End Get
		Set(value As Date)
			SetPropertyValue("SCOdchod", _sCOdchod, value)
		End Set
	End Property

	Private _sCOdchodMesto As tMesto
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCOdchodMesto", "Mesto odchodu")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCOdchodMesto As tMesto
		Get
			Return _sCOdchodMesto
		End Get
		Set(value As tMesto)
			SetPropertyValue("SCOdchodMesto", _sCOdchodMesto, value)
		End Set
	End Property

	Private _sCPrichod As Date
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCPrichod", "Príchod")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCPrichod As Date
		Get
			Return _sCPrichod
		End Get
		Set(value As Date)
			SetPropertyValue("SCPrichod", _sCPrichod, value)
		End Set
	End Property

	Private _sCPrichodMesto As tMesto
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCPrichodMesto", "Mesto príchodu")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCPrichodMesto As tMesto
		Get
			Return _sCPrichodMesto
		End Get
		Set(value As tMesto)
			SetPropertyValue("SCPrichodMesto", _sCPrichodMesto, value)
		End Set
	End Property

	Private _sCPocetKM As Decimal
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCPocetKM", "Počet km")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCPocetKM As Decimal
		Get
			Return _sCPocetKM
		End Get
		Set(value As Decimal)
			SetPropertyValue("SCPocetKM", _sCPocetKM, value)
		End Set
	End Property

	Private _sCPocetKMMesto As Decimal
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCPocetKMMesto", "Počet km v meste")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCPocetKMMesto As Decimal
		Get
			Return _sCPocetKMMesto
		End Get
		Set(value As Decimal)
			SetPropertyValue("SCPocetKMMesto", _sCPocetKMMesto, value)
		End Set
	End Property

	Private _hranicnyPrechodOd As Boolean
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "HranicnyPrechodOd", "HranicnyPrechodOd")>
	<ShowInGridAttribute(InGrid.All)>
	Public Property HranicnyPrechodOd As Boolean
		Get
			Return _hranicnyPrechodOd
		End Get
		Set(value As Boolean)
			SetPropertyValue("HranicnyPrechodOd", _hranicnyPrechodOd, value)
		End Set
	End Property

	Private _hranicnyPrechodDo As Boolean
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "HranicnyPrechodDo", "HranicnyPrechodDo")>
	<ShowInGridAttribute(InGrid.All)>
	Public Property HranicnyPrechodDo As Boolean
		Get
			Return _hranicnyPrechodDo
		End Get
		Set(value As Boolean)
			SetPropertyValue("HranicnyPrechodDo", _hranicnyPrechodDo, value)
		End Set
	End Property

	Private _sCStatOd As tStat
	''' <summary>
	''' SCStatOd and SCStatDo share the same default caption, so the UI shows both with one label
	''' unless the resource overrides them.
	''' </summary>
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCStatOd", "Tranzitný štát")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCStatOd As tStat
		Get
			Return _sCStatOd
		End Get
		Set(value As tStat)
			SetPropertyValue("SCStatOd", _sCStatOd, value)
		End Set
	End Property

	Private _sCStatDo As tStat
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCStatDo", "Tranzitný štát")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCStatDo As tStat
		Get
			Return _sCStatDo
		End Get
		Set(value As tStat)
			SetPropertyValue("SCStatDo", _sCStatDo, value)
		End Set
	End Property

	''' <summary>
	''' The backing field name differs from the property, but the name string passed to
	''' SetPropertyValue is "SCPrechodHranice", which is what XPO tracks.
	''' </summary>
	Private _sCSPrechodHranice As Date
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCPrechodHranice", "Priechod hranice čas")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCPrechodHranice As Date
		Get
			Return _sCSPrechodHranice
		End Get
		Set(value As Date)
			SetPropertyValue("SCPrechodHranice", _sCSPrechodHranice, value)
		End Set
	End Property

	Private _sCSposobCestovania As tSposobCestovania
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCSposobCestovania", "Spôsob cestovania")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCSposobCestovania As tSposobCestovania
		Get
			Return _sCSposobCestovania
		End Get
		Set(value As tSposobCestovania)
			SetPropertyValue("SCSposobCestovania", _sCSposobCestovania, value)
		End Set
	End Property

	Private _sCVozidlo As tMotoroveVozidlo
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCVozidlo", "Motorové vozidlo")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCVozidlo As tMotoroveVozidlo
		Get
			Return _sCVozidlo
		End Get
		Set(value As tMotoroveVozidlo)
			SetPropertyValue("SCVozidlo", _sCVozidlo, value)
		End Set
	End Property

	Private _sCNahradaVlastneVozidlo As Decimal
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCNahradaVlastneVozidlo", "Náhrada za vl. vozidlo")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCNahradaVlastneVozidlo As Decimal
		Get
			Return _sCNahradaVlastneVozidlo
		End Get
		Set(value As Decimal)
			SetPropertyValue("SCNahradaVlastneVozidlo", _sCNahradaVlastneVozidlo, value)
		End Set
	End Property

	Private _sCPhmVlastneVozidlo As Decimal
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "SCPhmVlastneVozidlo", "Náhrada za PHM")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public Property SCPhmVlastneVozidlo As Decimal
		Get
			Return _sCPhmVlastneVozidlo
		End Get
		Set(value As Decimal)
			SetPropertyValue("SCPhmVlastneVozidlo", _sCPhmVlastneVozidlo, value)
		End Set
	End Property

	''' <summary>
	''' Reference end of the "prikaz-cesta" association; the collection on tPrikazSC must use the
	''' same association name for XPO to pair the two ends.
	''' </summary>
	Private _prikaz As tPrikazSC
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "Prikaz", "Prikaz")>
	<Association("prikaz-cesta")>
	Public Property Prikaz As tPrikazSC
		Get
			Return _prikaz
		End Get
		Set(value As tPrikazSC)
			SetPropertyValue("Prikaz", _prikaz, value)
		End Set
	End Property

	Private _ucel As tUcelSC
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "Ucel", "Účel SC")>
	Public Property Ucel As tUcelSC
		Get
			Return _ucel
		End Get
		Set(value As tUcelSC)
			SetPropertyValue("Ucel", _ucel, value)
		End Set
	End Property

	''' <summary>
	''' Optional explicit driver; when it is empty, VodicVozidla falls back to the employee named on
	''' the travel order.
	''' </summary>
	Private _vodicKnihaJazd As tOsoba
	Public Property VodicKnihaJazd As tOsoba
		Get
			Return _vodicKnihaJazd
		End Get
		Set(value As tOsoba)
			SetPropertyValue("VodicKnihaJazd", _vodicKnihaJazd, value)
		End Set
	End Property

	''' <summary>
	''' The alias prefers VodicKnihaJazd and otherwise reads the name through
	''' Prikaz.PrikazZamestnanec; being an alias, it can also be used inside criteria and sorting.
	''' </summary>
	<PersistentAlias("IIf(IsNull(VodicKnihaJazd),Prikaz.PrikazZamestnanec.PriezviskoMenoTitul,VodicKnihaJazd.PriezviskoMenoTitul)")>
	Public ReadOnly Property VodicVozidla As String
		Get
			Dim value As Object = EvaluateAlias("VodicVozidla")
			' A null result, for example no VodicKnihaJazd and no Prikaz, yields a single space
			' instead of Nothing; otherwise the alias is evaluated a second time to get the text.
			If value Is Nothing Then
				Return " "
			Else
				Return EvaluateAlias("VodicVozidla").ToString()
			End If
		End Get
	End Property

	''' <summary>
	''' Takes the purpose set on this trip if present, else the purpose of the parent travel order;
	''' a null result becomes a single space, just as in VodicVozidla.
	''' </summary>
	<PersistentAlias("IIf(Not IsNull(Ucel),Ucel.UcelSCNazov,Prikaz.PrikazUcel.UcelSCNazov)")>
	Public ReadOnly Property UcelSluzCesty As String
		Get
			Return If(EvaluateAlias("UcelSluzCesty") Is Nothing, " ", EvaluateAlias("UcelSluzCesty").ToString()).ToString()
		End Get
	End Property

	Private _tachometerKoniec As Decimal
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "TachometerKoniec", "Stav odometra na konci")>
	Public Property TachometerKoniec As Decimal
		Get
			Return _tachometerKoniec
		End Get
		Set(value As Decimal)
			SetPropertyValue("TachometerKoniec", _tachometerKoniec, value)
		End Set
	End Property

	Private _tachometerZaciatok As Decimal
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "TachometerZaciatok", "Stav odometra na začiatku")>
	Public Property TachometerZaciatok As Decimal
		Get
			Return _tachometerZaciatok
		End Get
		Set(value As Decimal)
			SetPropertyValue("TachometerZaciatok", _tachometerZaciatok, value)
		End Set
	End Property

	''' <summary>
	''' Expected consumption for this trip: the vehicle's average per 100 km times the distance on
	''' the odometer, divided by 100; for example 6.5 with readings 12150 and 12350 gives 6.5 × 200
	''' / 100 = 13.
	''' </summary>
	<PersistentAlias("(SCVozidlo.VozidloSpotrebaPriemer * (TachometerKoniec - TachometerZaciatok)) / 100")>
	Public ReadOnly Property PriemernaSpotreba As Decimal
		Get
			' If SCVozidlo is not set the alias evaluates to null, and Convert.ToDecimal turns
			' that into 0.
			Return Convert.ToDecimal(EvaluateAlias("PriemernaSpotreba"))
		End Get
	End Property

	''' <summary>
	''' Computed on every read by querying the data store, so it expects SCVozidlo to be set and can
	''' be costly in grids or loops.
	''' </summary>
	<NonPersistent()>
	Public ReadOnly Property SkutocnaSpotreba As Decimal
		Get
			' Latest DatumCerpania among cost rows for the same vehicle; this date marks where the
			' distance count below begins.
			Dim ddd As Date = New XPQuery(Of tNakladSC)(Uow) _
				.Where(Function(x) x.SCVozidlo.Oid = Me.SCVozidlo.Oid AndAlso x.Oid <> Me.Oid) _
				.Max(Function(x) x.DatumCerpania)

			' Total fuel drawn for the same vehicle, excluding cost rows that belong to this trip.
			Dim phlDoSt As Decimal = New XPQuery(Of tNakladSC)(Uow) _
				.Where(Function(x) x.SCVozidlo.Oid = Me.SCVozidlo.Oid AndAlso x.SC.Oid <> Me.Oid) _
				.Sum(Function(x) x.CerpaniePHL)

			' Distance driven by all trips of the same vehicle dated strictly after that latest
			' refuelling date, which can include this trip itself.
			Dim km As Decimal = New XPQuery(Of tSluzobnaCesta)(Uow) _
				.Where(Function(x) x.SCVozidlo.Oid = Me.SCVozidlo.Oid AndAlso x.Datum > ddd) _
				.Sum(Function(x) (x.TachometerKoniec - x.TachometerZaciatok))

			' Fuel per 100 km, guarded against division by zero; for example 40 units over 500 km
			' gives 40 / 500 × 100 = 8, and no distance gives 0.
			Return If(km = 0, 0, (phlDoSt / km) * 100)
		End Get
	End Property

	Private _stavNadrze As Decimal
	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "StavNadrze", "Stav nádrže")>
	Public Property StavNadrze As Decimal
		Get
			Return _stavNadrze
		End Get
		Set(value As Decimal)
			SetPropertyValue("StavNadrze", _stavNadrze, value)
		End Set
	End Property

	<DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CerpaniePHL", "Čerpanie PHL")>
	<PersistentAlias("[<tNakladSC>][^.Oid = SC].Sum(CerpaniePHL)")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public ReadOnly Property CerpaniePHL As Decimal
		Get
			' With no AplikaciaDataEcoSun on the unit of work the alias is not evaluated; Nothing
			' for a Decimal return is 0.
			If Uow.AplikaciaDataEcoSun Is Nothing Then
				Return Nothing
			End If
			Return CDec(EvaluateAlias("CerpaniePHL"))
		End Get
	End Property

	<DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SumaPHL", "Suma za PHL")>
	<PersistentAlias("[<tNakladSC>][^.Oid = SC].Sum(CenaBezDPH)")>
	<ShowInGridAttribute(InGrid.OnlyGrid)>
	Public ReadOnly Property SumaPHL As Decimal
		Get
			If Uow.AplikaciaDataEcoSun Is Nothing Then
				Return Nothing
			End If
			Return CDec(EvaluateAlias("SumaPHL"))
		End Get
	End Property

	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "NakladySC", "Náklady služobnej cesty")>
	<Association("SluzobnaCesta-NakladSC", GetType(tNakladSC))>
	Public ReadOnly Property NakladySC As XPCollectionSun
		Get
			Return CType(GetCollection("NakladySC"), XPCollectionSun)
		End Get
	End Property

	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "NakladyOstatneSC", "Náklady služobnej cesty ostatné")>
	<Association("SluzobnaCesta-NakladOstatnySC", GetType(tNakladOstatnySC))>
	Public ReadOnly Property NakladyOstatneSC As XPCollectionSun
		Get
			Return CType(GetCollection("NakladyOstatneSC"), XPCollectionSun)
		End Get
	End Property


	<DXDisplayName(GetType(tSluzobnaCesta), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return ""
		End Get
	End Property

	Protected Overrides Sub OnSaving()
		' When a vehicle is set, each linked cost row is stamped with it before the base save, so
		' the vehicle filters over tNakladSC in SkutocnaSpotreba match this trip; with no vehicle,
		' the rows keep whatever vehicle they already had.
		If SCVozidlo IsNot Nothing AndAlso NakladySC.Count > 0 Then
			For Each nakald As tNakladSC In NakladySC
				nakald.SCVozidlo = Me.SCVozidlo
			Next
		End If
		' The base save runs last, so the cost-row changes are already made in the unit of work
		' when it runs.
		MyBase.OnSaving()
	End Sub


#Region "Fields"

	''' <summary>
	''' One shared instance is built on first use and reused by every caller.
	''' </summary>
	Private Shared _Fields As FieldsClass

	''' <summary>
	''' Overloads hides the inherited Fields so callers get this class's FieldsClass with its
	''' trip-specific operands.
	''' </summary>
	Public Overloads Shared ReadOnly Property Fields As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then
				_Fields = New FieldsClass()
			End If
			Return _Fields
		End Get
	End Property

	Partial Public Class FieldsClass
		Inherits XPObjectBase.FieldsClass

#Region "FieldName constants"

		''' <summary>
		''' Constants cover only the scalar fields; reference properties below pass literal names,
		''' and both must match the property names on the outer class.
		''' </summary>
		Public Const SCOdchodFieldName As String = "SCOdchod"
		Public Const SCPrichodFieldName As String = "SCPrichod"
		Public Const SCPocetKMFieldName As String = "SCPocetKM"
		Public Const SCPocetKMMestoFieldName As String = "SCPocetKMMesto"
		Public Const HranicnyPrechodOdFieldName As String = "HranicnyPrechodOd"
		Public Const HranicnyPrechodDoFieldName As String = "HranicnyPrechodDo"
		Public Const SCNahradaVlastneVozidloFieldName As String = "SCNahradaVlastneVozidlo"
		Public Const SCPhmVlastneVozidloFieldName As String = "SCPhmVlastneVozidlo"
		Public Const LogStringFieldName As String = "LogString"

#End Region

		''' <summary>
		''' Root instance with no prefix, so GetNestedName returns plain names such as "SCOdchod".
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Nested instance: propertyName becomes a path prefix, so an instance made with "Cesta"
		''' produces "Cesta.SCOdchod" for the same operand.
		''' </summary>
		Public Sub New(propertyName As String)
			MyBase.New(propertyName)
		End Sub

		Public ReadOnly Property SCOdchod As OperandProperty
			Get
				' Each call returns a new OperandProperty that can be combined into
				' CriteriaOperator filters.
				Return New OperandProperty(GetNestedName(SCOdchodFieldName))
			End Get
		End Property

		''' <summary>
		''' Reference members return the related type's FieldsClass with the path extended, allowing
		''' chains such as SCOdchodMesto followed by a tMesto member.
		''' </summary>
		Public ReadOnly Property SCOdchodMesto As tMesto.FieldsClass
			Get
				Return New tMesto.FieldsClass(GetNestedName("SCOdchodMesto"))
			End Get
		End Property

		Public ReadOnly Property SCPrichod As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(SCPrichodFieldName))
			End Get
		End Property

		Public ReadOnly Property SCPrichodMesto As tMesto.FieldsClass
			Get
				Return New tMesto.FieldsClass(GetNestedName("SCPrichodMesto"))
			End Get
		End Property

		Public ReadOnly Property SCPocetKM As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(SCPocetKMFieldName))
			End Get
		End Property

		Public ReadOnly Property SCPocetKMMesto As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(SCPocetKMMestoFieldName))
			End Get
		End Property

		Public ReadOnly Property HranicnyPrechodOd As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(HranicnyPrechodOdFieldName))
			End Get
		End Property

		Public ReadOnly Property HranicnyPrechodDo As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(HranicnyPrechodDoFieldName))
			End Get
		End Property

		Public ReadOnly Property SCStatOd As tStat.FieldsClass
			Get
				Return New tStat.FieldsClass(GetNestedName("SCStatOd"))
			End Get
		End Property

		Public ReadOnly Property SCStatDo As tStat.FieldsClass
			Get
				Return New tStat.FieldsClass(GetNestedName("SCStatDo"))
			End Get
		End Property

		Public ReadOnly Property SCSposobCestovania As tSposobCestovania.FieldsClass
			Get
				Return New tSposobCestovania.FieldsClass(GetNestedName("SCSposobCestovania"))
			End Get
		End Property

		''' <summary>
		''' Chaining through SCVozidlo gives typed access to members of tMotoroveVozidlo, the same
		''' path the SkutocnaSpotreba queries filter on.
		''' </summary>
		Public ReadOnly Property SCVozidlo As tMotoroveVozidlo.FieldsClass
			Get
				Return New tMotoroveVozidlo.FieldsClass(GetNestedName("SCVozidlo"))
			End Get
		End Property

		Public ReadOnly Property SCNahradaVlastneVozidlo As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(SCNahradaVlastneVozidloFieldName))
			End Get
		End Property

		Public ReadOnly Property SCPhmVlastneVozidlo As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(SCPhmVlastneVozidloFieldName))
			End Get
		End Property

		''' <summary>
		''' Returns the travel order's FieldsClass nested under "Prikaz", the same path the
		''' VodicVozidla and UcelSluzCesty aliases follow.
		''' </summary>
		Public ReadOnly Property Prikaz As tPrikazSC.FieldsClass
			Get
				Return New tPrikazSC.FieldsClass(GetNestedName("Prikaz"))
			End Get
		End Property

		''' <summary>
		''' LogString is computed rather than stored, so this operand only resolves where the
		''' evaluator can read the property on loaded objects.
		''' </summary>
		Public ReadOnly Property LogString As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(LogStringFieldName))
			End Get
		End Property

	End Class

#End Region

End Class
