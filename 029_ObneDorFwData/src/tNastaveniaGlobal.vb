' Holds global settings as an XPO-persisted object derived from XPObjectObneDor: flags, paths,
' counts, enum choices, addresses and a reference to a tUzivatel. Each is exposed through a
' property whose setter goes through SetPropertyValue, so XPO tracks every change. Only two
' members add logic of their own. CestaPreObrazky falls back to a path built from
' oAplikaciaData.Cesty.Adresar when nothing usable is stored. OnSaving replaces a non-positive
' PocetMRU with 25 unless AplikacnaLogikaVypnuta is set. LogString yields empty text, and a nested
' FieldsClass offers typed criteria operands for a subset of the properties.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.oAplikacna), TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe), NazovTabulky("NastaveniaGlobal", "NastaveniaGlobal")>
Public Class tNastaveniaGlobal
	Inherits XPObjectObneDor

	''' <summary>
	''' Private backing fields are not mapped by XPO themselves; the public properties below define
	''' the persisted columns, so renaming a property renames its column.
	''' </summary>
	Private _sledovatCPUKriticka As Integer
	Private _sledovatCPU As Boolean
	''' <summary>
	''' Enum-typed settings, this one and _licencia, are stored by XPO as their underlying integers.
	''' Renumbering members of enumUladanieRozlozenia or enumLicencia therefore changes how existing
	''' rows are read.
	''' </summary>
	Private _NeukladatRozloznieOknaE As enumUladanieRozlozenia
	Private _datumPosledKonverzie As Date
	Private _GridColumnVer As String
	Private _staraTlacCRM As Boolean
	Private _staraTlacVtz As Boolean
	Private _verziaDat As Integer
	Private _strukturaHash As String
	Private _strukturaHash64 As String
	Private _zamykanieZaznamov As Boolean
	''' <summary>
	''' XPO persists this reference as a foreign key to the referenced tUzivatel row rather than
	''' copying any of its values.
	''' </summary>
	Private _externyUzivatel As tUzivatel
	Private _staryGridDataSourceLoad As Boolean
	Private _noveStlpce As Boolean
	Private _starySposobExportuUdajovDoExcelu As Boolean
	Private _posunutyRok As Boolean
	Private _AdresarPreCertifikat As String
	Private _HesloCertifikat As String
	Private _PodpisatPDF As Boolean
	Private _NaPDFZobrazitUdajeZCertifikatu As Boolean
	Private _PodpisatWacom As Boolean
	Private _VypnutPodsvietenieWacom As Boolean
	Private _ZachovatPrazdneRiadky As Boolean
	Private _nezobrazovatPreddefinovane As Boolean
	Private _skrytyRezim As Boolean
	Private _webAdresar As String
	Private _spolocnaDefinicia As String
	Private _bolaZmenaUzivatelov As Boolean
	Private _licencia As enumLicencia
	Private _pocetUzivatelov As Integer
	Private _activationCode As String
	''' <summary>
	''' Apart from the explicit Nothing on _cestaPreObrazky, this is the only initialized field. A
	''' newly created object starts with AutomatickyOdosielatError = True, while a loaded one takes
	''' the stored value.
	''' </summary>
	Private _automatickyOdosielatError As Boolean = True
	''' <summary>
	''' An Integer rather than an enum, so the class places no restriction on which values
	''' PrilohyUloziskoTyp may hold.
	''' </summary>
	Private _prilohyUloziskoTyp As Integer
	Private _prilohyUloziskoAdresar As String
	Private _prilohySablonyAdresar As String
	Private _DefinedExternalFunctions As String
	Private _updateOnlyModifiedProperties As Boolean
	Private _importWinPAMMinulyRok As String
	Private _importWinPAMAktualnyRok As String
	Private _importWinPAMOdchylky As String
	Private _importWinPAMPriemeryNaNahradu As String
	Private _importDochadzkaPAM As String
	Private _velkyVypocetPAM As String
	''' <summary>
	''' The integer limits and counts start at 0 on a new object. Only PocetMRU gets a replacement
	''' default, and only in OnSaving.
	''' </summary>
	Private _LimitPreUchovaniePozicie As Integer
	Private _pocetMRU As Integer
	Private _serverWebAddress As String
	Private _serverLanAddress As String
	Private _wcfAddress As String
	Private _lastSelectedApp As Integer
	Private _limitKontrolyPamate As Integer
	Private _asyncAuditLog As Boolean

	''' <summary>
	''' XPO calls this when it creates or loads the object. A session that is not a UnitOfWorkSun
	''' fails the DirectCast with InvalidCastException.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(DirectCast(session, UnitOfWorkSun))
	End Sub

#Region "Properties"
	''' <summary>
	''' String properties without a Size attribute, such as this one, get XPO's default column
	''' length of 100 characters. Only StrukturaHash, StrukturaHash64, AdresarPreCertifikat,
	''' HesloCertifikat, SpolocnaDefinicia and ActivationCode declare their own size.
	''' </summary>
	<DXDisplayName(GetType(tNastaveniaGlobal), "FwDataRes", "GridColumnVer", "Grid column version")>
	Public Property GridColumnVer() As String
		Get
			Return _GridColumnVer
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("GridColumnVer", _GridColumnVer, value)
		End Set
	End Property
	Public Property StaraTlacCRM() As Boolean
		Get
			Return _staraTlacCRM
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("StaraTlacCRM", _staraTlacCRM, value)
		End Set
	End Property
	Public Property StaraTlacVtz() As Boolean
		Get
			Return _staraTlacVtz
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("StaraTlacVtz", _staraTlacVtz, value)
		End Set
	End Property
	''' <summary>
	''' DXDisplayName looks up the caption in the FwDataRes resources under the given key and shows
	''' the last argument when no resource is found; every DXDisplayName in the class follows this
	''' pattern.
	''' </summary>
	<DXDisplayName(GetType(tNastaveniaGlobal), "FwDataRes", "VerziaDat", "Verzia dát"), Nekopirovat()>
	Public Property VerziaDat() As Integer
		Get
			Return _verziaDat
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("VerziaDat", _verziaDat, value)
		End Set
	End Property
	''' <summary>
	''' Size(-1) maps to an unlimited-length text column, so a hash string of any length fits;
	''' StrukturaHash64 uses the same mapping.
	''' </summary>
	<DevExpress.Xpo.Size(-1)>
	Public Property StrukturaHash() As String
		Get
			Return _strukturaHash
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("StrukturaHash", _strukturaHash, value)
		End Set
	End Property
	<DevExpress.Xpo.Size(-1)>
	Public Property StrukturaHash64() As String
		Get
			Return _strukturaHash64
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("StrukturaHash64", _strukturaHash64, value)
		End Set
	End Property
	Public Property ZamykanieZaznamov() As Boolean
		Get
			Return _zamykanieZaznamov
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ZamykanieZaznamov", _zamykanieZaznamov, value)
		End Set
	End Property
	''' <summary>
	''' The setter accepts any tUzivatel or Nothing; assigning Nothing clears the stored reference.
	''' </summary>
	Public Property ExternyUzivatel() As tUzivatel
		Get
			Return _externyUzivatel
		End Get
		Set(value As tUzivatel)
			SetPropertyValue(Of tUzivatel)("ExternyUzivatel", _externyUzivatel, value)
		End Set
	End Property
	Public Property StaryGridDataSourceLoad() As Boolean
		Get
			Return _staryGridDataSourceLoad
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("StaryGridDataSourceLoad", _staryGridDataSourceLoad, value)
		End Set
	End Property
	Public Property NoveStlpce() As Boolean
		Get
			Return _noveStlpce
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("NoveStlpce", _noveStlpce, value)
		End Set
	End Property
	Public Property StarySposobExportuUdajovDoExcelu() As Boolean
		Get
			Return _starySposobExportuUdajovDoExcelu
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("StarySposobExportuUdajovDoExcelu", _starySposobExportuUdajovDoExcelu, value)
		End Set
	End Property
	Public Property PosunutyRok() As Boolean
		Get
			Return _posunutyRok
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("PosunutyRok", _posunutyRok, value)
		End Set
	End Property
	''' <summary>
	''' Computed on every read and never stored. It combines the base directory from
	''' oAplikaciaData.Cesty.Adresar with the relative folder Obrazky\, so the result ends in a
	''' backslash: Adresar C:\App gives C:\App\Obrazky\.
	''' </summary>
	Public ReadOnly Property DefaulCestaPreObrazky As String
		Get
			Return System.IO.Path.Combine(oAplikaciaData.Cesty.Adresar, "Obrazky\")
		End Get
	End Property
	''' <summary>
	''' Starts as Nothing, so the getter returns DefaulCestaPreObrazky until a non-empty value is
	''' assigned or loaded.
	''' </summary>
	Private _cestaPreObrazky As String = Nothing
	Public Property CestaPreObrazky As String
		Get
			' The getter returns the default when the stored value is Nothing, DBNull or an empty
			' string, and the stored text otherwise. For example, stored D:\Pics is returned as
			' D:\Pics, while stored "" returns DefaulCestaPreObrazky.
			If Not (Not IsDBNull(_cestaPreObrazky) AndAlso Not _cestaPreObrazky Is Nothing) OrElse _cestaPreObrazky = "" Then Return DefaulCestaPreObrazky
			Return _cestaPreObrazky
		End Get
		Set(value As String)
			' Stores exactly what is assigned, including "" or Nothing, which the getter then maps
			' to the default. Assigning the current default path persists it as an explicit value
			' that no longer follows later changes to Adresar.
			SetPropertyValue(Of String)("CestaPreObrazky", _cestaPreObrazky, value)
		End Set
	End Property
	<DevExpress.Xpo.Size(250)>
	Public Property AdresarPreCertifikat As String
		Get
			Return _AdresarPreCertifikat
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("AdresarPreCertifikat", _AdresarPreCertifikat, value)
		End Set
	End Property
	<DevExpress.Xpo.Size(250)>
	Public Property HesloCertifikat As String
		Get
			Return _HesloCertifikat
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("HesloCertifikat", _HesloCertifikat, value)
		End Set
	End Property
	Public Property PodpisatPDF As Boolean
		Get
			Return _PodpisatPDF
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("PodpisatPDF", _PodpisatPDF, value)
		End Set
	End Property
	Public Property NaPDFZobrazitUdajeZCertifikatu As Boolean
		Get
			Return _NaPDFZobrazitUdajeZCertifikatu
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("NaPDFZobrazitUdajeZCertifikatu", _NaPDFZobrazitUdajeZCertifikatu, value)
		End Set
	End Property

	Public Property PodpisatWacom As Boolean
		Get
			Return _PodpisatWacom
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("PodpisatWacom", _PodpisatWacom, value)
		End Set
	End Property
	Public Property VypnutPodsvietenieWacom As Boolean
		Get
			Return _VypnutPodsvietenieWacom
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("VypnutPodsvietenieWacom", _VypnutPodsvietenieWacom, value)
		End Set
	End Property

	Public Property ZachovatPrazdneRiadky As Boolean
		Get
			Return _ZachovatPrazdneRiadky
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ZachovatPrazdneRiadky", _ZachovatPrazdneRiadky, value)
		End Set
	End Property
	Public Property NeukladatRozloznieOknaE() As enumUladanieRozlozenia
		Get
			Return _NeukladatRozloznieOknaE
		End Get
		Set(value As enumUladanieRozlozenia)
			SetPropertyValue(Of enumUladanieRozlozenia)("NeukladatRozloznieOknaE", _NeukladatRozloznieOknaE, value)
		End Set
	End Property
	Public Property NezobrazovatPreddefinovane() As Boolean
		Get
			Return _nezobrazovatPreddefinovane
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("NezobrazovatPreddefinovane", _nezobrazovatPreddefinovane, value)
		End Set
	End Property
	Public Property SkrytyRezim() As Boolean
		Get
			Return _skrytyRezim
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("SkrytyRezim", _skrytyRezim, value)
		End Set
	End Property
	<DXDisplayName(GetType(tNastaveniaGlobal), "FwDataRes", "WebAdresar", "WebAdresar"), Nekopirovat()>
	Public Property WebAdresar() As String
		Get
			Return _webAdresar
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("WebAdresar", _webAdresar, value)
		End Set
	End Property
	''' <summary>
	''' SpolocnaDefinicia holds at most 50 characters and ActivationCode at most 120; the setters do
	''' not shorten longer values.
	''' </summary>
	<DevExpress.Xpo.Size(50)>
	Public Property SpolocnaDefinicia() As String
		Get
			Return _spolocnaDefinicia
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("SpolocnaDefinicia", _spolocnaDefinicia, value)
		End Set
	End Property
	Public Property BolaZmenaUzivatelov() As Boolean
		Get
			Return _bolaZmenaUzivatelov
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("BolaZmenaUzivatelov", _bolaZmenaUzivatelov, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property DatumPosledKonverzie() As Date
		Get
			Return _datumPosledKonverzie
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("DatumPosledKonverzie", _datumPosledKonverzie, value)
		End Set
	End Property
	<DXDisplayName(GetType(tNastaveniaGlobal), "FwDataRes", "Licencia", "Licencia")>
	Public Property Licencia() As enumLicencia
		Get
			Return _licencia
		End Get
		Set(value As enumLicencia)
			SetPropertyValue(Of enumLicencia)("Licencia", _licencia, value)
		End Set
	End Property
	<DXDisplayName(GetType(tNastaveniaGlobal), "FwDataRes", "PocetUzivatelov", "Počet používateľov"), Nekopirovat()>
	Public Property PocetUzivatelov() As Integer
		Get
			Return _pocetUzivatelov
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("PocetUzivatelov", _pocetUzivatelov, value)
		End Set
	End Property
	<DevExpress.Xpo.Size(120), Nekopirovat()>
	Public Property ActivationCode() As String
		Get
			Return _activationCode
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ActivationCode", _activationCode, value)
		End Set
	End Property

	Public Property AutomatickyOdosielatError As Boolean
		Get
			Return _automatickyOdosielatError
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("AutomatickyOdosielatError", _automatickyOdosielatError, value)
		End Set
	End Property

	''' <summary>
	''' The attachment settings are independent values; the setters neither check the directory
	''' strings nor relate them to PrilohyUloziskoTyp.
	''' </summary>
	Public Property PrilohyUloziskoTyp As Integer
		Get
			Return _prilohyUloziskoTyp
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("PrilohyUloziskoTyp", _prilohyUloziskoTyp, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property PrilohyUloziskoAdresar As String
		Get
			Return _prilohyUloziskoAdresar
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("PrilohyUloziskoAdresar", _prilohyUloziskoAdresar, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property PrilohySablonyAdresar As String
		Get
			Return _prilohySablonyAdresar
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("PrilohySablonyAdresar", _prilohySablonyAdresar, value)
		End Set
	End Property

	Public Property DefinedExternalFunctions As String
		Get
			Return _DefinedExternalFunctions
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DefinedExternalFunctions", _DefinedExternalFunctions, value)
		End Set
	End Property
	Public Property UpdateOnlyModifiedProperties As Boolean
		Get
			Return _updateOnlyModifiedProperties
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("UpdateOnlyModifiedProperties", _updateOnlyModifiedProperties, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property ImportWinPAMMinulyRok As String
		Get
			Return _importWinPAMMinulyRok
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ImportWinPAMMinulyRok", _importWinPAMMinulyRok, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property ImportWinPAMAktualnyRok As String
		Get
			Return _importWinPAMAktualnyRok
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ImportWinPAMAktualnyRok", _importWinPAMAktualnyRok, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property ImportWinPAMOdchylky As String
		Get
			Return _importWinPAMOdchylky
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ImportWinPAMOdchylky", _importWinPAMOdchylky, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property ImportWinPAMPriemeryNaNahradu As String
		Get
			Return _importWinPAMPriemeryNaNahradu
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ImportWinPAMPriemeryNaNahradu", _importWinPAMPriemeryNaNahradu, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property ImportDochadzkaPAM As String
		Get
			Return _importDochadzkaPAM
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ImportDochadzkaPAM", _importDochadzkaPAM, value)
		End Set
	End Property
	<Nekopirovat()>
	Public Property VelkyVypocetPAM As String
		Get
			Return _velkyVypocetPAM
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("VelkyVypocetPAM", _velkyVypocetPAM, value)
		End Set
	End Property
	Public Property LimitPreUchovaniePozicie As Integer
		Get
			Return _LimitPreUchovaniePozicie
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("LimitPreUchovaniePozicie", _LimitPreUchovaniePozicie, value)
		End Set
	End Property

	Public Property PocetMRU As Integer
		Get
			Return _pocetMRU
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("PocetMRU", _pocetMRU, value)
		End Set
	End Property

	''' <summary>
	''' The three address properties are free text under the default 100-character limit, and no
	''' format is checked when they are set.
	''' </summary>
	Public Property ServerWebAddress As String
		Get
			Return _serverWebAddress
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ServerWebAddress", _serverWebAddress, value)
		End Set
	End Property
	Public Property ServerLanAddress As String
		Get
			Return _serverLanAddress
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ServerLanAddress", _serverLanAddress, value)
		End Set
	End Property
	Public Property WcfAddress As String
		Get
			Return _wcfAddress
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("WcfAddress", _wcfAddress, value)
		End Set
	End Property

	Public Property LastSelectedApp As Integer
		Get
			Return _lastSelectedApp
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("LastSelectedApp", _lastSelectedApp, value)
		End Set
	End Property
	''' <summary>
	''' SledovatCPU and SledovatCPUKriticka are stored separately, and the class does not make one
	''' depend on the other.
	''' </summary>
	Public Property SledovatCPU As Boolean
		Get
			Return _sledovatCPU
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("SledovatCPU", _sledovatCPU, value)
		End Set
	End Property
	Public Property SledovatCPUKriticka As Integer
		Get
			Return _sledovatCPUKriticka
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("SledovatCPUKriticka", _sledovatCPUKriticka, value)
		End Set
	End Property
	Public Property LimitKontrolyPamate As Integer
		Get
			Return _limitKontrolyPamate
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("LimitKontrolyPamate", _limitKontrolyPamate, value)
		End Set
	End Property
	Public Property AsyncAuditLog As Boolean
		Get
			Return _asyncAuditLog
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("AsyncAuditLog", _asyncAuditLog, value)
		End Set
	End Property
#End Region

	''' <summary>
	''' Overrides the base member to yield empty text, unlike tOpravnenieTyp, which returns its
	''' Popis.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property
	''' <summary>
	''' XPO calls OnSaving before it writes the object, so values assigned here are part of the same
	''' save.
	''' </summary>
	Protected Overrides Sub OnSaving()
		' When AplikacnaLogikaVypnuta is set, only the base saving logic runs and the PocetMRU
		' default is skipped, so a zero PocetMRU is saved as 0.
		If AplikacnaLogikaVypnuta Then
			MyBase.OnSaving()
			Return
		End If
		' The base call runs before the default, so any base logic still sees the original
		' PocetMRU.
		MyBase.OnSaving()
		' Not PocetMRU > 0 catches zero and negatives: 0 or -5 become 25, while 1 or 40 stay
		' unchanged. The assignment goes through the setter, so the written value is 25.
		If Not PocetMRU > 0 Then PocetMRU = 25
	End Sub
	''' <summary>
	''' Typed operands for building criteria; only the listed properties have one. GetNestedName
	''' prefixes each name with the path given to the string constructor, so New
	''' FieldsClass("Nastavenia").VerziaDat names Nastavenia.VerziaDat.
	''' </summary>
	Public Class FieldsClass
		Inherits XPObjectBase.FieldsClass
		''' <summary>
		''' The parameterless form has no prefix, so operands carry bare property names for criteria
		''' evaluated directly on this class.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName)
		End Sub
		Public ReadOnly Property VerziaDat As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("VerziaDat"))
			End Get
		End Property
		Public ReadOnly Property Licencia As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Licencia"))
			End Get
		End Property
		Public ReadOnly Property PocetUzivatelov As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("PocetUzivatelov"))
			End Get
		End Property
		Public ReadOnly Property ActivationCode As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ActivationCode"))
			End Get
		End Property
		Public ReadOnly Property NezobrazovatPreddefinovane() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("NezobrazovatPreddefinovane"))
			End Get
		End Property
		Public ReadOnly Property SkrytyRezim() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("SkrytyRezim"))
			End Get
		End Property
		Public ReadOnly Property SpolocnaDefinicia As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("SpolocnaDefinicia"))
			End Get
		End Property
		Public ReadOnly Property AutomatickyOdosielatError As DevExpress.Data.Filtering.OperandProperty
			Get
				Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("AutomatickyOdosielatError"))
			End Get
		End Property
		Public ReadOnly Property PrilohyUloziskoTyp As DevExpress.Data.Filtering.OperandProperty
			Get
				Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PrilohyUloziskoTyp"))
			End Get
		End Property
		Public ReadOnly Property PrilohyUloziskoAdresar As DevExpress.Data.Filtering.OperandProperty
			Get
				Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PrilohyUloziskoAdresar"))
			End Get
		End Property
		Public ReadOnly Property DefinedExternalFunctions As DevExpress.Data.Filtering.OperandProperty
			Get
				Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DefinedExternalFunctions"))
			End Get
		End Property
		Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
			Get
				Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
			End Get
		End Property
	End Class
	''' <summary>
	''' Lazily creates one unprefixed FieldsClass on first access and returns that same instance
	''' afterwards; for example, tNastaveniaGlobal.Fields.Licencia yields an operand for a criterion
	''' on Licencia.
	''' </summary>
	Public Shared ReadOnly Property Fields() As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
			Return _Fields
		End Get
	End Property
	Private Shared _Fields As FieldsClass

End Class
