' Holds one row of a printed cash book (pokladničná kniha) in memory. The row carries the title,
' the cash desk, opening and closing balances, receipts and expenditures in two currency forms,
' the rate, and document data. It is marked NonPersistent and tagged with eAplikaciaTyp.ucto. Each
' setter stores through SetPropertyValue under the property's own name. Nothing here derives one
' value from another, so the caller fills every figure, including the closing balance.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Tlačová ukladacia tabulka pre pokladničnú knihu
''' </summary>
<ObneDor.Fw.Data.TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny),
ObneDor.Fw.Data.Aplikacia(eAplikaciaTyp.ucto),
ObneDor.Fw.Data.NazovTabulky("Pomocná tabuľka pre tlač pokladničnej knihy", "Pomocná tabuľka pre tlač pokladničnej knihy"), NonPersistent()>
Public Class tTlacakPokladnicnaKniha
   Inherits ObneDor.Fw.Data.XPObjectObneDor

   ''' <summary>
   ''' Nadpis reportu
   ''' </summary>
   Private _nadpisReportu As String
   ''' <summary>
   ''' The title is stored per row, so every row the caller builds needs it assigned; otherwise it
   ''' holds Nothing.
   ''' </summary>
   Public Property NadpisReportu As String
      Get
         Return _nadpisReportu
      End Get
      Set(ByVal Value As String)
         ' Keep the string "NadpisReportu" identical to the property name, because
         ' SetPropertyValue reports the change under that name.
         SetPropertyValue("NadpisReportu", _nadpisReportu, Value)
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

   ''' <summary>
   ''' Pocatocny stav
   ''' </summary>
   Private _pocStavCM As Decimal
   ''' <summary>
   ''' PocStavCM and the other CM amounts are not converted from the plain amounts through
   ''' KurzPrepoctu; each pair is filled independently.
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
   ''' The rate defaults to 0 when unassigned, so rows in the home currency that never set it carry
   ''' 0.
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
   ''' <summary>
   ''' Datum is separate from DatumPocStavu, and the class does not check that one comes after the
   ''' other.
   ''' </summary>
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
   ''' <summary>
   ''' The constructor passes the UnitOfWorkEcoSun to the base, so a session must exist before any
   ''' row is created.
   ''' </summary>
   Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)
   End Sub

   ''' <summary>
   ''' Returns String.Empty for every instance, so these rows produce no log text.
   ''' </summary>
   Public Overrides ReadOnly Property LogString() As String
      Get
         Return String.Empty

      End Get
   End Property
End Class
