' Defines a non-persistent object tree that a report reads. The root carries the report type and a
' list of groups, each group carries text totals and a list of cards, and each card carries five
' detail objects with count and quantity figures. None of the classes computes anything, so
' whoever fills the tree sets every value, and each nested object needs a UnitOfWorkEcoSun for its
' constructor. All four classes return an empty LogString.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.TypTabulkyAttribute()> <ObneDor.Fw.Data.AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.eVysledky_Uhrady)> <ObneDor.Fw.Data.NazovTabulkyAttribute("Tlač mesačného výkazu k spotrebnej dani", "Tlač mesačného výkazu k spotrebnej dani")> <NonPersistent()> <VisibleForReport()>
Public Class tMesacnyVykazKSpotrebnejDani
	Inherits XpoEcoSun

	''' <summary>
	''' Backing field for Skupiny; it stays Nothing until a list is assigned, so an unfilled object
	''' returns Nothing rather than an empty list.
	''' </summary>
	Private _skupiny As List(Of tMesacnyVykazKSpotrebnejDaniSkupina)

	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	Public Property TypSD As EcoSun.Data.eTypPreVykazSD

	''' <summary>
	''' Computed on every read from TypSD through EnumHelper.GetDescription, so it always follows
	''' the current type and has no setter or field of its own.
	''' </summary>
	Public ReadOnly Property TypSDNazov As String
		Get
			Return EnumHelper.GetDescription(TypSD)
		End Get
	End Property

	Public Property Skupiny As List(Of tMesacnyVykazKSpotrebnejDaniSkupina)
		Get
			Return _skupiny
		End Get
		Set(value As List(Of tMesacnyVykazKSpotrebnejDaniSkupina))
			' Unlike the auto-properties, this setter goes through SetPropertyValue, which stores
			' the new list in _skupiny and raises XPO's change notification for "Skupiny"; the
			' name string must match the property name.
			SetPropertyValue(Of List(Of tMesacnyVykazKSpotrebnejDaniSkupina))("Skupiny", _skupiny, value)
		End Set
	End Property

	Public Overrides ReadOnly Property LogString() As String
		Get
			Return String.Empty
		End Get
	End Property

	<NonPersistent()> <VisibleForReport()>
	Public Class tMesacnyVykazKSpotrebnejDaniSkupina
		Inherits EcoSun.Data.XpoEcoSun

		Sub New(ByVal session As UnitOfWorkEcoSun)
			MyBase.New(session)
		End Sub

		Public Property KartaSkupinaNazov As String
		Public Property ZaciatocnyStavText As String
		Public Property PrijemText As String
		Public Property VydajMimoEuText As String
		Public Property VydajDoEuText As String
		Public Property KonecnyStavText As String
		Public Property Karty As List(Of tMesacnyVykazKSpotrebnejDaniSkupinaKarta)

		Public Overrides ReadOnly Property LogString() As String
			Get
				Return String.Empty
			End Get
		End Property
	End Class

	<NonPersistent()> <VisibleForReport()>
	Public Class tMesacnyVykazKSpotrebnejDaniSkupinaKarta
		Inherits EcoSun.Data.XpoEcoSun

		Sub New(ByVal session As UnitOfWorkEcoSun)
			MyBase.New(session)
		End Sub

		Public Property Nazov As String
		Public Property ObsahLiehu As Decimal
		Public Property Mnozstvo As Decimal
		Public Property GramKus As Decimal
		Public Property ZaciatocnyStav As tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail
		Public Property Prijem As tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail
		Public Property VydajMimoEU As tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail
		Public Property VydajDoEU As tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail
		Public Property KonecnyStav As tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail

		Public Overrides ReadOnly Property LogString() As String
			Get
				Return String.Empty
			End Get
		End Property
	End Class

	<NonPersistent()> <VisibleForReport()>
	Public Class tMesacnyVykazKSpotrebnejDaniSkupinaKartaDetail
		Inherits EcoSun.Data.XpoEcoSun

		Sub New(ByVal session As UnitOfWorkEcoSun)
			MyBase.New(session)
		End Sub

		Public Property PocetKs As Decimal
		Public Property PocetKartonov As Decimal
		Public Property MnozstvoVHl As Decimal
		Public Property GramVydaj As Decimal

		Public Overrides ReadOnly Property LogString() As String
			Get
				Return String.Empty
			End Get
		End Property
	End Class

End Class
