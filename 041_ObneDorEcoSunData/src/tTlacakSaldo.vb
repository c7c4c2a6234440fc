' Carries one printable balance line for the saldo print: organisation data, document identifiers,
' dates, amounts and the detailed payment rows. Outside code fills every value, and NonPersistent
' keeps the object out of any table. Each setter only stores its value through SetPropertyValue,
' which raises a change notification when the value differs, so no property recomputes another.
' FormaUhradyPlusDruhDokladu is the one derived value; it joins FormaUhrady and
' DruhDokladuPoslednaUhrada for display. RozpisaneUhrady links the line to its tTlacakSaldoPol
' payment rows.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Tools
Imports System.ComponentModel
Imports ObneDor.EcoSun.Base
Imports DevExpress.Xpo

<TypTabulky(CType(0, TypTabulkyAttribute.Ciselnik))>
<Aplikacia(CType(13, eAplikaciaTyp))>
<Aplikacia(CType(11, eAplikaciaTyp))>
<NazovTabulky("Pracovná tabuľka pre tlač Saldo", "Pracovná tabuľka pre tlač Saldo")>
<NonPersistent()>
Public Class tTlacakSaldo
  Inherits XPObjectObneDor

#Region "Property"


#Region "Organizácia"

  ''' <summary>
  ''' This is plain display text. It is not linked to the Agenda enum below, so the two can disagree
  ''' if a caller sets only one.
  ''' </summary>
  Private _zoznamAgiendText As String
  <Size(350), ShowInGrid, DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "ZoznamAgiendText", "Zoznam agiend")>
  Public Property ZoznamAgiendText As String
    Get
      Return _zoznamAgiendText
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(ZoznamAgiendText), _zoznamAgiendText, value)
    End Set
  End Property

  ''' <summary>
  ''' The organisation id is held as text, unlike the Guid OrganizaciaOid in the other print tables,
  ''' so comparing it with a Guid needs a conversion by the caller.
  ''' </summary>
  Private _oidOrganizacie As String
  <Size(100)>
  Public Property OidOrganizacie As String
    Get
      Return _oidOrganizacie
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(OidOrganizacie), _oidOrganizacie, value)
    End Set
  End Property

  Private _organizaciaNazov As String
  <Size(150), ShowInGrid, DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
  Public Property OrganizaciaNazov As String
    Get
      Return _organizaciaNazov
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(OrganizaciaNazov), _organizaciaNazov, value)
    End Set
  End Property

  ''' <summary>
  ''' Holds a reference to a tAdresa object. The Size(150) attribute places no limit on what the
  ''' setter accepts.
  ''' </summary>
  Private _organizaciaAdresa As tAdresa
  <Size(150), ShowInGrid, DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "OrganizaciaAdresa", "Adresa organizácie")>
  Public Property OrganizaciaAdresa As tAdresa
    Get
      Return _organizaciaAdresa
    End Get
    Set(value As tAdresa)
      SetPropertyValue(Of tAdresa)(NameOf(OrganizaciaAdresa), _organizaciaAdresa, value)
    End Set
  End Property

#End Region


#Region "Saldo"

  ''' <summary>
  ''' Size(8) is mapping metadata only. The setter neither truncates nor rejects a longer account
  ''' string.
  ''' </summary>
  Private _ucet As String
  <Size(8), ShowInGrid, DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "Ucet", "Účet")>
  Public Property Ucet As String
    Get
      Return _ucet
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(Ucet), _ucet, value)
    End Set
  End Property

  Private _typNorritecText As String
  <Size(20), ShowInGrid, DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "TypNorritecText", "Typ norritec - Text")>
  Public Property TypNorritecText As String
    Get
      Return _typNorritecText
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(TypNorritecText), _typNorritecText, value)
    End Set
  End Property

  Private _varSymbol As String
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "VarSymbol", "Var.symbol")>
  <Size(25)>
  Public Property VarSymbol As String
    Get
      Return _varSymbol
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(VarSymbol), _varSymbol, value)
    End Set
  End Property

  Private _druhDokladu As String
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
  Public Property DruhDokladu As String
    Get
      Return _druhDokladu
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(DruhDokladu), _druhDokladu, value)
    End Set
  End Property

  Private _cisloDokladu As Long
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
  Public Property CisloDokladu As Long
    Get
      Return _cisloDokladu
    End Get
    Set(value As Long)
      SetPropertyValue(Of Long)(NameOf(CisloDokladu), _cisloDokladu, value)
    End Set
  End Property

  ''' <summary>
  ''' A Date that is never assigned keeps VB's default of 1/1/0001 00:00. A report therefore sees
  ''' that value for every date the filler skipped, here and in the date fields below.
  ''' </summary>
  Private _kDatumu As Date
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "KDatumu", "K dátumu")>
  Public Property KDatumu As Date
    Get
      Return _kDatumu
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)(NameOf(KDatumu), _kDatumu, value)
    End Set
  End Property

  Private _datum As Date
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "Datum", "Dátum FA")>
  Public Property Datum As Date
    Get
      Return _datum
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
    End Set
  End Property

  Private _datumSplatnosti As Date
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti")>
  <Indexed()>
  Public Property DatumSplatnosti As Date
    Get
      Return _datumSplatnosti
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)(NameOf(DatumSplatnosti), _datumSplatnosti, value)
    End Set
  End Property

  Private _datumPoslednejUhrady As Date
  <ShowInGrid, DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DatumPoslednejUhrady", "Dátum poslednej úhrady")>
  Public Property DatumPoslednejUhrady As Date
    Get
      Return _datumPoslednejUhrady
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)(NameOf(DatumPoslednejUhrady), _datumPoslednejUhrady, value)
    End Set
  End Property

  Private _druhDokladuPoslednaUhrada As String
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DruhDokladuPoslednaUhrada", "Druh dokladu poslednej úhrady")>
  Public Property DruhDokladuPoslednaUhrada As String
    Get
      Return _druhDokladuPoslednaUhrada
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(DruhDokladuPoslednaUhrada), _druhDokladuPoslednaUhrada, value)
    End Set
  End Property

  ''' <summary>
  ''' This count is stored, not derived from DatumSplatnosti or KDatumu. If either date changes, the
  ''' count stays as it was until the caller sets it again.
  ''' </summary>
  Private _dniPoSplatnosti As Long
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DniPoSplatnosti", "Dni po splatnosti")>
  Public Property DniPoSplatnosti As Long
    Get
      Return _dniPoSplatnosti
    End Get
    Set(value As Long)
      SetPropertyValue(Of Long)(NameOf(DniPoSplatnosti), _dniPoSplatnosti, value)
    End Set
  End Property

  ''' <summary>
  ''' Its caption resource is looked up under the tSaldoPol type key, not this class, so renaming
  ''' that entry affects both.
  ''' </summary>
  Private _formaUhrady As eFormaUhrady
  <DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "FormaUhrady", "Forma úhrady")>
  Public Property FormaUhrady As eFormaUhrady
    Get
      Return _formaUhrady
    End Get
    Set(value As eFormaUhrady)
      SetPropertyValue(Of eFormaUhrady)(NameOf(FormaUhrady), _formaUhrady, value)
    End Set
  End Property

  Private _predpis As Decimal
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "Predpis", "Predpis")>
  Public Property Predpis As Decimal
    Get
      Return _predpis
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Predpis), _predpis, value)
    End Set
  End Property

  Private _uhrada As Decimal
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "Uhrada", "Úhrada")>
  Public Property Uhrada As Decimal
    Get
      Return _uhrada
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Uhrada), _uhrada, value)
    End Set
  End Property

  ''' <summary>
  ''' Predpis, Uhrada and Rozdiel are independent stored values. No setter here keeps Rozdiel tied
  ''' to the other two, so the filler decides both the arithmetic and the sign.
  ''' </summary>
  Private _rozdiel As Decimal
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "Rozdiel", "Rozdiel")>
  Public Property Rozdiel As Decimal
    Get
      Return _rozdiel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Rozdiel), _rozdiel, value)
    End Set
  End Property

  ''' <summary>
  ''' UhradaSum has the same caption, "Úhrada", as Uhrada, so a grid or report designer shows two
  ''' columns with one heading. Tell them apart by property name.
  ''' </summary>
  Private _uhradaSum As Decimal
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "UhradaSum", "Úhrada")>
  Public Property UhradaSum As Decimal
    Get
      Return _uhradaSum
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(UhradaSum), _uhradaSum, value)
    End Set
  End Property

  Private _rozdielSum As Decimal
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "RozdielSum", "RozdielSum")>
  Public Property RozdielSum As Decimal
    Get
      Return _rozdielSum
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(RozdielSum), _rozdielSum, value)
    End Set
  End Property

  ''' <summary>
  ''' HranicaOmesk is free text and Hranica below is an integer. Neither setter derives one from the
  ''' other.
  ''' </summary>
  Private _hranicaOmesk As String
  <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "HranicaOmesk", "Hranica omeškania")>
  <Size(25)>
  Public Property HranicaOmesk As String
    Get
      Return _hranicaOmesk
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(HranicaOmesk), _hranicaOmesk, value)
    End Set
  End Property

  Private _hranica As Integer
  Public Property Hranica As Integer
    Get
      Return _hranica
    End Get
    Set(value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Hranica), _hranica, value)
    End Set
  End Property

  ''' <summary>
  ''' Its caption entry is keyed by the tSaldo type, shared with that class.
  ''' </summary>
  Private _agenda As eSaldoAgenda
  <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Agenda", "Agenda norritec")>
  Public Property Agenda As eSaldoAgenda
    Get
      Return _agenda
    End Get
    Set(value As eSaldoAgenda)
      SetPropertyValue(Of eSaldoAgenda)(NameOf(Agenda), _agenda, value)
    End Set
  End Property

#End Region


#Region "Úhrady"

  ''' <summary>
  ''' The child rows are tTlacakSaldoPol objects, each with its own FormaUhradyPlusDruhDokladu.
  ''' Replacing the list raises a change notification; mutating it in place does not.
  ''' </summary>
  Private _RozpisaneUhrady As List(Of tTlacakSaldoPol)
  <VisibleForReportAttribute>
  Public Property RozpisaneUhrady As List(Of tTlacakSaldoPol)
    Get
      Return _RozpisaneUhrady
    End Get
    Set(value As List(Of tTlacakSaldoPol))
      SetPropertyValue(Of List(Of tTlacakSaldoPol))(NameOf(RozpisaneUhrady), _RozpisaneUhrady, value)
    End Set
  End Property

#End Region

#Region "Mena"

  ''' <summary>
  ''' KodMeny is free text. Its caption comes from the tMena resource key, and nothing here checks
  ''' it against any currency list.
  ''' </summary>
  Private _kodmeny As String
  <DXDisplayName(GetType(tMena), "EcoSunDataRes", "KodMeny", "Kód meny")>
  Public Property KodMeny As String
    Get
      Return _kodmeny
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(KodMeny), _kodmeny, value)
    End Set
  End Property

#End Region


#End Region

#Region "Metódy"


  ''' <summary>
  ''' Four payment forms map to fixed short prefixes; any other value falls back to the enum member
  ''' name through string interpolation. Example: PlatobnaKarta with DruhDokladuPoslednaUhrada = "X"
  ''' gives "PK/X". If the document kind is Nothing, the result is "PK/". A FormaUhrady number with
  ''' no defined member prints as that number, for example "7/X".
  ''' </summary>
  Public ReadOnly Property FormaUhradyPlusDruhDokladu As String
    Get
      If Me.FormaUhrady = eFormaUhrady.PlatobnaKarta Then Return $"PK/{DruhDokladuPoslednaUhrada}"
      If Me.FormaUhrady = eFormaUhrady.ZauctPreddavku Then Return $"ZuctPredd/{DruhDokladuPoslednaUhrada}"
      If Me.FormaUhrady = eFormaUhrady.OnlinePrevodNaUcet Then Return $"OnlinePreU/{DruhDokladuPoslednaUhrada}"
      If Me.FormaUhrady = eFormaUhrady.OnlineZaplatene Then Return $"OnlineU/{DruhDokladuPoslednaUhrada}"
      Return $"{Me.FormaUhrady}/{DruhDokladuPoslednaUhrada}"
    End Get
  End Property


  ''' <summary>
  ''' Returns an empty string, so this work row gives no text through LogString.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property


  ''' <summary>
  ''' This is the only constructor, so the object can be created only with a UnitOfWorkEcoSun
  ''' session, which is passed straight to the base class.
  ''' </summary>
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

#End Region


End Class
