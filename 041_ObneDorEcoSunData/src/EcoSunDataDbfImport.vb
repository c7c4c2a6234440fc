' Declares two XPO persistent classes for the EcoSun application.
' tVykazZdravotnaPoistovnaPrilohaDividendy stores four decimal amounts per row, together with a
' tPamKmen, a tZdravPoistovna and a month/year period exposed through iObdobie. Each row links to
' a parent tVykazZdravotnaPoistovnaDividendy through a named association. tZozPrilohInfoKarty3Kraj
' stores three text fields. In both classes every setter goes through SetPropertyValue, so XPO
' tracks each change, and neither class computes or validates any value itself.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
''' <summary>
''' The framework attributes set the singular and plural table names, the table kind and the owning
''' application. Implementing iObdobie lets code read and write the period through iMesiac and iRok.
''' </summary>
<NazovTabulkyAttribute("Výkaz ZP dividendy príloha", "Výkazy ZP dividendy prílohy")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
Public Class tVykazZdravotnaPoistovnaPrilohaDividendy
	Inherits XpoEcoSunRocna
	Implements iObdobie

	''' <summary>
	''' These shared Type slots are marked NonPersistent, so XPO maps no column for them, and no
	''' code here assigns them.
	''' </summary>
	<NonPersistent()>
	Public Shared EditForm As Type
	<NonPersistent()>
	Public Shared GridForm As Type

	''' <summary>
	''' The UnitOfWorkEcoSun passed in becomes the object's session, so changes to this object are
	''' saved only when that unit of work commits.
	''' </summary>
	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	Private _mesiac As Integer
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "Mesiac", "Mesiac")>
       Public Property iMesiac() As Integer Implements iObdobie.iMesiac
		Get
			Return _mesiac
		End Get
		Set(ByVal value As Integer)
			' SetPropertyValue stores the value in the backing field and raises the change notice
			' under the given name, which is how XPO learns that the object was modified.
			SetPropertyValue("Mesiac", _mesiac, value)
		End Set
	End Property

       Private _rok As Integer
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "Rok", "Rok")>
       Public Property iRok() As Integer Implements iObdobie.iRok
           Get
               Return _rok
           End Get
           Set(ByVal value As Integer)
               SetPropertyValue("Rok", _rok, value)
           End Set
       End Property

       ''' <summary>
       ''' The Persistent attribute maps this reference to the column PamKmenKmen rather than to the
       ''' property name, so renaming the property leaves the stored column unchanged.
       ''' </summary>
       Private _zamestnanec As tPamKmen
       <ShowInGrid()> _
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
       <Persistent("PamKmenKmen")> _
       Public Property Zamestnanec() As tPamKmen
           Get
               Return _zamestnanec
           End Get
           Set(ByVal value As tPamKmen)
               SetPropertyValue("Zamestnanec", _zamestnanec, value)
           End Set
       End Property

       ''' <summary>
       ''' This reference is likewise stored in the column ZdravPoistovnaOrg, whatever the property
       ''' is named.
       ''' </summary>
       Private _zdravotnaPoistovna As tZdravPoistovna
       <ShowInGrid()> _
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "ZdravotnaPoistovna", "Zdravotná poisťovňa")>
       <Persistent("ZdravPoistovnaOrg")> _
       Public Property ZdravPoistovna() As tZdravPoistovna
           Get
               Return _zdravotnaPoistovna
           End Get
           Set(ByVal value As tZdravPoistovna)
               SetPropertyValue("ZdravPoistovna", _zdravotnaPoistovna, value)
           End Set
       End Property

       ''' <summary>
       ''' VymeriavaciZaklad, SadzbaDividendy, PoistneDividendy and VyplateneDividendy are plain
       ''' stored values that are not derived from one another here, so any calculation linking them
       ''' must be done by the caller.
       ''' </summary>
       Private _vymeriavaciZaklad As Decimal
       <ShowInGrid()> _
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "VymeriavaciZaklad", "Vymeriavací základ")>
       Public Property VymeriavaciZaklad() As Decimal
           Get
               Return _vymeriavaciZaklad
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue("VymeriavaciZaklad", _vymeriavaciZaklad, value)
           End Set
       End Property

       Private _sadzbaDividendy As Decimal
       <ShowInGrid()> _
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "SadzbaDividendy", "Sadzba dividendy")>
       Public Property SadzbaDividendy() As Decimal
           Get
               Return _sadzbaDividendy
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue("SadzbaDividendy", _sadzbaDividendy, value)
           End Set
       End Property

       Private _poistneDividendy As Decimal
       <ShowInGrid()> _
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "PoistneDividendy", "Poistné dividendy")>
       Public Property PoistneDividendy() As Decimal
           Get
               Return _poistneDividendy
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue("PoistneDividendy", _poistneDividendy, value)
           End Set
       End Property

       Private _vyplateneDividendy As Decimal
       <ShowInGrid()> _
       <DXDisplayName(GetType(tVykazZdravotnaPoistovnaPrilohaDividendy), "EcoSunDataRes", "VyplateneDividendy", "Vyplatené dividendy")>
       Public Property VyplateneDividendy() As Decimal
           Get
               Return _vyplateneDividendy
           End Get
           Set(ByVal value As Decimal)
               SetPropertyValue("VyplateneDividendy", _vyplateneDividendy, value)
           End Set
       End Property

       ''' <summary>
       ''' Returns an empty string, so this class adds no text wherever the base class uses
       ''' LogString.
       ''' </summary>
       Public Overrides ReadOnly Property LogString As String
           Get
               Return String.Empty
           End Get
       End Property

       ''' <summary>
       ''' This is the single-object end of the association
       ''' ZPVykazDividendy-ZPVykazPrilohaDividendy. Setting Vykaz attaches the row to that report,
       ''' and the association name must match the name used on the other end.
       ''' </summary>
       Private _vykaz As tVykazZdravotnaPoistovnaDividendy
       <Association("ZPVykazDividendy-ZPVykazPrilohaDividendy", GetType(tVykazZdravotnaPoistovnaDividendy))> _
       Public Property Vykaz() As tVykazZdravotnaPoistovnaDividendy
           Get
               Return _vykaz
           End Get
           Set(ByVal value As tVykazZdravotnaPoistovnaDividendy)
               SetPropertyValue("Vykaz", _vykaz, value)
           End Set
       End Property

   End Class


''' <summary>
''' This class is marked with the Doklad table kind, derives from XpoEcoSun and does not implement
''' iObdobie, so it has no iMesiac or iRok.
''' </summary>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Doklad)>
<NazovTabulkyAttribute("Zoznam príloh k predkladanej informačnej karte", "Zoznam príloh k predkladanej informačnej karte")>
<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
Public Class tZozPrilohInfoKarty3Kraj
	Inherits XpoEcoSun

       Public Sub New(ByVal session As UnitOfWorkEcoSun)
           MyBase.New(session)
       End Sub


       ''' <summary>
       ''' DovodPovoleniaVynimky and UcelPobytu have no Size attribute, so XPO gives them its
       ''' default string column length.
       ''' </summary>
       Private _DovodPovoleniaVynimky As String
	<DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "DovodPovoleniaVynimky", "Dôvod povolenia výnimky")>
	Public Property DovodPovoleniaVynimky() As String
		Get
			Return _DovodPovoleniaVynimky
		End Get
		Set(ByVal value As String)
			SetPropertyValue("DovodPovoleniaVynimky", _DovodPovoleniaVynimky, value)
		End Set
	End Property


       Private _UcelPobytu As String
	<DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "UcelPobytu", "Účel pobytu")>
	Public Property UcelPobytu() As String
		Get
			Return _UcelPobytu
		End Get
		Set(ByVal value As String)
			SetPropertyValue("UcelPobytu", _UcelPobytu, value)
		End Set
	End Property


       ''' <summary>
       ''' Size(-1) makes this an unlimited-length column, so long text is not cut to the default
       ''' string length.
       ''' </summary>
       Private _Prilohy As String
       <Size(-1)> _
       <DXDisplayName(GetType(tZozPrilohInfoKarty3Kraj), "EcoSunDataRes", "Prilohy", "Prílohy")>
       Public Property Prilohy() As String
           Get
               Return _Prilohy
           End Get
           Set(ByVal value As String)
               SetPropertyValue("Prilohy", _Prilohy, value)
           End Set
       End Property


       ''' <summary>
       ''' The log text is empty, as in the class above.
       ''' </summary>
       Public Overrides ReadOnly Property LogString As String
           Get
               Return ""
           End Get
       End Property

   End Class
