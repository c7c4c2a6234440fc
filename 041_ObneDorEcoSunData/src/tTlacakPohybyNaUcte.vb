' Holds one row of a work table for printing account movements in the accounting report. The row
' carries headings, account identity, document data, debit (MD) and credit (Dal) sums, running and
' opening balances, and a link to tHlavnaKniha. NonPersistent keeps XPO from mapping it to a
' table. The attributes only supply metadata: Size gives a declared length, ShowInGrid sets grid
' visibility, and DXDisplayName supplies a caption key in the EcoSunDataRes resources together
' with fallback text. Setters store values through SetPropertyValue, and KS, PocStav and
' RozdielMdDl are never computed from the amounts.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

''' <summary>
''' Pracovná tabuľka na tlač reportu uctovných zapisov
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny),
Aplikacia(eAplikaciaTyp.ucto),
NazovTabulky("Pracovná tabuľka pre tlač Pohybov na účte", "Pracovná tabuľka pre tlač Pohybov na účte"),
NonPersistent()>
Public Class tTlacakPohybyNaUcte
   Inherits XPObjectObneDor

   Private _nadpisReport As String
   ''' <summary>
   ''' The Size values are metadata only; the setter does not truncate or reject, so a 300-character
   ''' heading is stored whole. The DXDisplayName arguments are the resource lookup type, the
   ''' resource name, the key, and the text used when the key is missing.
   ''' </summary>
   <Size(200), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "NadpisReport", "NadpisReport")>
   Public Property NadpisReport As String
      Get
         Return _nadpisReport
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("NadpisReport", _nadpisReport, Value)
      End Set
   End Property
   Private _podnadpisReport As String

   <Size(500), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "PodnadpisReport", "PodnadpisReport")>
   Public Property PodnadpisReport As String
      Get
         Return _podnadpisReport
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("PodnadpisReport", _podnadpisReport, Value)
      End Set
   End Property
   Private _nadpisStrana As String
   <Size(500), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "NadpisStrana", "NadpisStrana")>
   Public Property NadpisStrana As String
      Get
         Return _nadpisStrana
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("NadpisStrana", _nadpisStrana, Value)
      End Set
   End Property
   Private _cisloUctu As String

   <DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "CisloUctu", "Číslo úctu")>
   Public Property CisloUctu As String
      Get
         Return _cisloUctu
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("CisloUctu", _cisloUctu, Value)
      End Set
   End Property
   ''' <summary>
   ''' TypUctu starts at the eTypUctu value that corresponds to 0, and unlike its neighbours it
   ''' carries no DXDisplayName.
   ''' </summary>
   Private _typUctu As eTypUctu
   Public Property TypUctu As eTypUctu
      Get
         Return _typUctu
      End Get
      Set(ByVal Value As eTypUctu)
         SetPropertyValue("TypUctu", _typUctu, Value)
      End Set
   End Property
   Private _nazovUctu As String
   <DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "NazovUctu", "Názov úctu")>
   Public Property NazovUctu As String
      Get
         Return _nazovUctu
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("NazovUctu", _nazovUctu, Value)
      End Set
   End Property

   Private _druhDokladu As String
   ''' <summary>
   ''' Druh dokladu - Napr. 2020, 9101, 4231 - ff_a, pd_a, pd_v, pnd_, vp_zs
   ''' </summary>
   <Size(8), DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
   Public Property DruhDokladu() As String
      Get
         Return _druhDokladu
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("DruhDokladu", _druhDokladu, Value)
      End Set
   End Property


   Private _cisloDokladu As Int64
   ''' <summary>
   ''' Cislo peňažného alebo účtovného dokladu
   ''' </summary>
   <Indexed(), DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
   Public Property CisloDokladu As Int64
      Get
         Return _cisloDokladu
      End Get
      Set(ByVal Value As Int64)
         SetPropertyValue("CisloDokladu", _cisloDokladu, Value)
      End Set
   End Property


   Private _datum As Date
   ''' <summary>
   ''' Datum vzniku ucto. dokl. alebo datum vzniku 1.rady uctovania daného pesp. dokladu
   ''' </summary>
   <DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "Datum", "Dátum")>
   Public Property Datum As DateTime
      Get
         Return _datum
      End Get
      Set(ByVal value As DateTime)
         SetPropertyValue("Datum", _datum, value)
      End Set
   End Property

   Private _maDat As Decimal
   ''' <summary>
   ''' Suma z original meny strana MD
   ''' </summary>
   Public Property MaDat As Decimal
      Get
         Return _maDat
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("MaDat", _maDat, Value)
      End Set
   End Property

   Private _dal As Decimal
   ''' <summary>
   ''' Suma z original meny strana DA
   ''' </summary>
   Public Property Dal As Decimal
      Get
         Return _dal
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("Dal", _dal, Value)
      End Set
   End Property
   Private _ks As Decimal
   ''' <summary>
   ''' Kumulativny stav
   ''' </summary>
   Public Property KS As Decimal
      Get
         Return _ks
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("KS", _ks, Value)
      End Set
   End Property

   Private _organizaciaNazov As String
   ''' <summary>
   ''' Organizacia
   ''' </summary>
   <Size(150), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
   Public Property OrganizaciaNazov() As String
      Get
         Return _organizaciaNazov
      End Get
      Set(ByVal value As String)
         Me.SetPropertyValue("OrganizaciaNazov", _organizaciaNazov, value)
      End Set
   End Property

   Private _poznamka As String
   ''' <summary>
   ''' Poznámka
   ''' </summary>
   <ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakPohybyNaUcte), "EcoSunDataRes", "Poznamka", "Poznámka")>
   Public Property Poznamka() As String
      Get
         Return _poznamka
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("Poznamka", _poznamka, Value)
      End Set
   End Property

   Private _cisloHS As String
   ''' <summary>
   ''' CisloHS, PocStav and RozdielMdDl resolve their captions with tTlacakHlavnaKniha as the lookup
   ''' type.
   ''' </summary>
   <Size(20), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "CisloHS", "Číslo hosp. strediska")>
   Public Property CisloHS() As String
      Get
         Return _cisloHS
      End Get
      Set(value As String)
         Me.SetPropertyValue("CisloHS", _cisloHS, value)
      End Set
   End Property

   Private _pocStav As Decimal
   ''' <summary>
   ''' The value starts at 0 until assigned, and the Size(20) attribute does not alter how the
   ''' Decimal is stored.
   ''' </summary>
   <Size(20), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "PocStav", "Počiatočný stav")>
   Public Property PocStav() As Decimal
      Get
         Return _pocStav
      End Get
      Set(value As Decimal)
         Me.SetPropertyValue("PocStav", _pocStav, value)
      End Set
   End Property

   Private _rozdielMdDl As Decimal
   <Size(20), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tTlacakHlavnaKniha), "EcoSunDataRes", "RozdielMdDl", "Rozdiel MdDl DlMd")>
   Public Property RozdielMdDl() As Decimal
      Get
         Return _rozdielMdDl
      End Get
      Set(value As Decimal)
         Me.SetPropertyValue("RozdielMdDl", _rozdielMdDl, value)
      End Set
   End Property

   Private _hlavnaKniha As tHlavnaKniha

   ''' <summary>
   ''' ID hlavna kniha
   ''' </summary>
   <ShowInGrid(InGrid.Ano)>
   Public Property HlavnaKniha As tHlavnaKniha
      Get
         Return _hlavnaKniha
      End Get
      Set(ByVal Value As tHlavnaKniha)
         SetPropertyValue("HlavnaKniha", _hlavnaKniha, Value)
      End Set
   End Property

   ''' <summary>
   ''' The constructor forwards the session to the base, so rows can only be built inside a
   ''' UnitOfWorkEcoSun.
   ''' </summary>
   Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)
   End Sub

   ''' <summary>
   ''' Returns String.Empty for every row, so no log text is produced for it.
   ''' </summary>
   Public Overrides ReadOnly Property LogString() As String
      Get
         Return String.Empty

      End Get
   End Property
End Class
