' Holds one row of a printed cash journal (peňažný denník) in memory. The row carries report
' headings, movement classification, document data, balances and currency amounts. NonPersistent
' tells XPO not to map the class to a database table, so rows exist only while the caller holds
' them and the session they were built with. Every property setter stores its value through
' SetPropertyValue, which assigns the backing field and raises a change notification under the
' given name. No member computes, converts or checks anything, so balances, sums, tax bases and
' the rate hold exactly what the caller assigns.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Tlačová ukladacia tabulka pre Peňažná denník
''' </summary>
<ObneDor.Fw.Data.TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny),
ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.pokl),
ObneDor.Fw.Data.NazovTabulky("Pomocná tabuľka pre tlač peňažného denníka", "Pomocná tabuľka pre tlač peňažného denníka"), NonPersistent()>
Public Class tTlacakPenaznyDennikDoklad
   Inherits ObneDor.Fw.Data.XPObjectObneDor

   ''' <summary>
   ''' Nadpis reportu
   ''' </summary>
   Private _nadpisReportu As String
   ''' <summary>
   ''' The title is kept on each row rather than once per report, so a caller building several rows
   ''' assigns it to every one, and a row left unset carries Nothing.
   ''' </summary>
   Public Property NadpisReportu As String
      Get
         Return _nadpisReportu
      End Get
      Set(ByVal Value As String)
         ' The string passed to SetPropertyValue must stay identical to the property name, because
         ' it is the name under which the change is reported; renaming one without the other
         ' reports changes for a member that does not exist.
         SetPropertyValue("NadpisReportu", _nadpisReportu, Value)
      End Set
   End Property

   ''' <summary>
   ''' Poradove čislo polozky, ktore sa prejavi v pohybe, protu--u kazda položka z PP alebo PV má svoje číslo polozky
   ''' </summary>
   Private _polozka As Int32
   ''' <summary>
   ''' Polozka and Poradie are independent Int32 values that start at 0. Nothing here numbers rows
   ''' or ties one value to the other, so any ordering comes from what the caller assigns.
   ''' </summary>
   Public Property Polozka As Int32
      Get
         Return _polozka
      End Get
      Set(ByVal Value As Int32)
         SetPropertyValue("Polozka", _polozka, Value)
      End Set
   End Property

   Private _poradie As Int32
   ''' <summary>
   ''' Poradove cis, ktore sa prejavi v pohybu, protu--kazdy zaznam z pokl.pohyb ma happen. ZS
   ''' </summary>
   Public Property Poradie As Int32
      Get
         Return _poradie
      End Get
      Set(ByVal Value As Int32)
         SetPropertyValue("Poradie", _poradie, Value)
      End Set
   End Property

   Private _poradoveCislo As Int32
   ''' <summary>
   '''  poradove cislo modulu
   ''' </summary>
   Public Property PoradoveCislo As Int32
      Get
         Return _poradoveCislo
      End Get
      Set(ByVal Value As Int32)
         SetPropertyValue("PoradoveCislo", _poradoveCislo, Value)
      End Set
   End Property

   ''' <summary>
   ''' Holds a reference to a tPohybCleneniePenaznyDennik object that is Nothing until assigned. The
   ''' class is NonPersistent, so the link is never saved with this row.
   ''' </summary>
   Private _pohybClenenie As tPohybCleneniePenaznyDennik
   ''' <summary>
   ''' ID clenenie pohybu
   ''' </summary>
   Public Property PohybClenenie As tPohybCleneniePenaznyDennik
      Get
         Return _pohybClenenie
      End Get
      Set(ByVal Value As tPohybCleneniePenaznyDennik)
         SetPropertyValue("PohybClenenie", _pohybClenenie, Value)
      End Set
   End Property

   Private _druhPohybu As String
   ''' <summary>
   ''' The string properties in this class have no Size attribute and no length check in their
   ''' setters. Any length, an empty string and Nothing are all stored as given.
   ''' </summary>
   Public Property DruhPohybu As String
      Get
         Return _druhPohybu
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("DruhPohybu", _druhPohybu, Value)
      End Set
   End Property

   Private _hsCislo As String
   ''' <summary>
   ''' The lowercase name hsCislo is matched exactly by the string passed to SetPropertyValue; keep
   ''' both spellings identical if either is changed.
   ''' </summary>
   Public Property hsCislo As String
      Get
         Return _hsCislo
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("hsCislo", _hsCislo, Value)
      End Set
   End Property

   Private _stlpecPohybu As String
   Public Property StlpecPohybu As String
      Get
         Return _stlpecPohybu
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("StlpecPohybu", _stlpecPohybu, Value)
      End Set
   End Property

   Private _nazovPohybu As String
   Public Property NazovPohybu As String
      Get
         Return _nazovPohybu
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("NazovPohybu", _nazovPohybu, Value)
      End Set
   End Property

   Private _prijemVydaj As String
   ''' <summary>
   ''' PrijemVydaj is free text while PV holds an ePoklPohyb value; the class keeps no link between
   ''' them, so setting one leaves the other unchanged.
   ''' </summary>
   Public Property PrijemVydaj As String
      Get
         Return _prijemVydaj
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("PrijemVydaj", _prijemVydaj, Value)
      End Set
   End Property

   Private _prijemVydajDescription As String
   ''' <summary>
   ''' PrijemVydajDescription is not derived from PrijemVydaj or PV; it stays Nothing unless the
   ''' caller fills it.
   ''' </summary>
   Public Property PrijemVydajDescription As String
      Get
         Return _prijemVydajDescription
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("PrijemVydajDescription", _prijemVydajDescription, Value)
      End Set
   End Property

   Private _hs As tHS
   ''' <summary>
   ''' identifikátor hos. strediska
   ''' </summary>
   Public Property HS As tHS
      Get
         Return _hs
      End Get
      Set(ByVal value As tHS)
         SetPropertyValue("HS", _hs, value)
      End Set
   End Property

   Private _zakazka As tPripad
   ''' <summary>
   ''' identifikátor zákazky
   ''' </summary>
   Public Property Zakazka As tPripad
      Get
         Return _zakazka
      End Get
      Set(ByVal value As tPripad)
         SetPropertyValue("Zakazka", _zakazka, value)
      End Set
   End Property

   Private _datumPocStavu As Date
   ''' <summary>
   ''' Datum poc. stavu
   ''' </summary>
   Public Property DatumPocStavu As Date
      Get
         Return _datumPocStavu
      End Get
      Set(ByVal value As Date)
         SetPropertyValue("DatumPocStavu", _datumPocStavu, value)
      End Set
   End Property

   Private _pokladna As String
   ''' <summary>
   ''' Skratka pokladne
   ''' </summary>
   Public Property Pokladna As String
      Get
         Return _pokladna
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("Pokladna", _pokladna, Value)
      End Set
   End Property

   Private _pocStav As Decimal
   ''' <summary>
   ''' Počiatočný stav
   ''' </summary>
   Public Property PocStav As Decimal
      Get
         Return _pocStav
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("PocStav", _pocStav, Value)
      End Set
   End Property

   Private _prijemZakladDane As Decimal
   ''' <summary>
   ''' Základ dane pre prijem
   ''' </summary>
   Public Property PrijemZakladDane As Decimal
      Get
         Return _prijemZakladDane
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("PrijemZakladDane", _prijemZakladDane, Value)
      End Set
   End Property

   Private _VydajZakladDane As Decimal
   ''' <summary>
   ''' Základ dane pre výdaj
   ''' </summary>
   Public Property VydajZakladDane As Decimal
      Get
         Return _VydajZakladDane
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("VydajZakladDane", _VydajZakladDane, Value)
      End Set
   End Property

   ''' <summary>
   ''' Pocatocny stav
   ''' </summary>
   Private _pocStavCM As Decimal
   ''' <summary>
   ''' The CM amounts pair with the plain ones, but no conversion through KurzPrepoctu happens here.
   ''' PrijemCM 50 with KurzPrepoctu 2 leaves Prijem at whatever was assigned, not 100.
   ''' </summary>
   Public Property PocStavCM As Decimal
      Get
         Return _pocStavCM
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("PocStavCM", _pocStavCM, Value)
      End Set
   End Property

   ''' <summary>
   ''' Končiatočný stav
   ''' </summary>
   Private _konStav As Decimal
   Public Property KonStav As Decimal
      Get
         Return _konStav
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("KonStav", _konStav, Value)
      End Set
   End Property


   ''' <summary>
   ''' Končiatočný stav CM
   ''' </summary>
   Private _konStavCM As Decimal
   Public Property KonStavCM As Decimal
      Get
         Return _konStavCM
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("KonStavCM", _konStavCM, Value)
      End Set
   End Property

   ''' <summary>
   ''' Prijem
   ''' </summary>
   Private _prijem As Decimal
   Public Property Prijem As Decimal
      Get
         Return _prijem
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("Prijem", _prijem, Value)
      End Set
   End Property

   ''' <summary>
   ''' Prijem v mene dokl
   ''' </summary>
   Private _prijemCM As Decimal
   Public Property PrijemCM As Decimal
      Get
         Return _prijemCM
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("PrijemCM", _prijemCM, Value)
      End Set
   End Property

   ''' <summary>
   ''' Vydaj
   ''' </summary>
   Private _vydaj As Decimal
   Public Property Vydaj As Decimal
      Get
         Return _vydaj
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("Vydaj", _vydaj, Value)
      End Set
   End Property

   ''' <summary>
   ''' Vydaj v mene dokl
   ''' </summary>
   Private _vydajCM As Decimal
   Public Property VydajCM As Decimal
      Get
         Return _vydajCM
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("VydajCM", _vydajCM, Value)
      End Set
   End Property


   ''' <summary>
   ''' Kod meny
   ''' </summary>
   Private _kodMeny As String
   Public Property KodMeny As String
      Get
         Return _kodMeny
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("KodMeny", _kodMeny, Value)
      End Set
   End Property

   ''' <summary>
   ''' Kurz prepoctu
   ''' </summary>
   Private _kurzPrepoctu As Decimal
   ''' <summary>
   ''' An unassigned rate is 0, not 1, so a row built without a rate carries 0 into the report.
   ''' </summary>
   Public Property KurzPrepoctu As Decimal
      Get
         Return _kurzPrepoctu
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("KurzPrepoctu", _kurzPrepoctu, Value)
      End Set
   End Property

   Private _druhDokladu As String
   ''' <summary>
   ''' Druh dokladu - Napr. PP, PV
   ''' </summary>
   Public Property DruhDokladu() As String
      Get
         Return _druhDokladu
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("DruhDokladu", _druhDokladu, Value)
      End Set
   End Property
   ''' <summary>
   ''' The document number is an Int64 that starts at 0; a row without a document shows 0 rather
   ''' than an empty value.
   ''' </summary>
   Private _cisloDokladu As Int64
   ''' <summary>
   ''' Cislo peňažného alebo účtovného dokladu
   ''' </summary>
   Public Property CisloDokladu As Int64
      Get
         Return _cisloDokladu
      End Get
      Set(ByVal Value As Int64)
         SetPropertyValue("CisloDokladu", _cisloDokladu, Value)
      End Set
   End Property

   Private _datum As Date
   Public Property Datum As Date
      Get
         Return _datum
      End Get
      Set(ByVal Value As Date)
         SetPropertyValue("Datum", _datum, Value)
      End Set
   End Property

   Private _text As String
   ''' <summary>
   ''' Nazov dokladu
   ''' </summary>
   Public Property Text As String
      Get
         Return _text
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("Text", _text, Value)
      End Set
   End Property


   Private _adresant As String
   ''' <summary>
   ''' Adresant
   ''' </summary>
   Public Property Adresant As String
      Get
         Return _adresant
      End Get
      Set(ByVal Value As String)
         SetPropertyValue("Adresant", _adresant, Value)
      End Set
   End Property


   Private _nezaradeny As Boolean

   ''' <summary>
   ''' Znacka je nastavena ak ide o nezaradeny doklad z prevodu, pretože inak by tento doklady vobec nevtupil do zostavy RPZ (nemalo by to zmylus)
   ''' </summary>
   Public Property Nezaradeny As Boolean
      Get
         Return _nezaradeny
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue("Nezaradeny", _nezaradeny, Value)
      End Set
   End Property

   Private _pV As ePoklPohyb
   ''' <summary>
   ''' Či ide o príjem alebo výdaj
   ''' </summary>
   Public Property PV As ePoklPohyb
      Get
         Return _pV
      End Get
      Set(ByVal Value As ePoklPohyb)
         SetPropertyValue("PV", _pV, Value)
      End Set
   End Property

   ''' <summary>
   ''' The constructor forwards the session to the base, so a UnitOfWorkEcoSun must exist before any
   ''' row is created.
   ''' </summary>
   Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)
   End Sub

   ''' <summary>
   ''' Returns String.Empty for every instance, so these rows add no text wherever the base class
   ''' uses LogString.
   ''' </summary>
   Public Overrides ReadOnly Property LogString() As String
      Get
         Return String.Empty

      End Get
   End Property
End Class
