' Holds one document row of this non-persistent print table. The row has the organisation,
' prescribed and paid amounts, two parallel groups of four Decimal figures (the Uct group and the
' Dan group), maturity data and a percentage. Every setter only stores its value through
' SetPropertyValue, so outside code computes every figure and this class just carries it to the
' output. No property is derived from another, and nothing checks that the figures in a group
' agree. The only constructor takes a UnitOfWorkEcoSun session.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Tools
Imports System.ComponentModel
Imports ObneDor.EcoSun.Base
Imports DevExpress.Xpo

<TypTabulky(CType(0, TypTabulkyAttribute.Ciselnik))>
<Aplikacia(CType(13, eAplikaciaTyp))>
<NazovTabulky("Pracovná tabuľka pre tlač Opravných položiek norritec", "Pracovná tabuľka pre tlač Opravných položiek norritec")>
<NonPersistent()>
Public Class tTlacakSaldoOprPol
  Inherits XPObjectObneDor

#Region "Property"

#Region "Saldo"

  ''' <summary>
  ''' The document number is a Long that defaults to 0, so a row left unset cannot be told apart
  ''' from document 0.
  ''' </summary>
  Private _cisloDokladu As Long
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
  Public Property CisloDokladu As Long
    Get
      Return _cisloDokladu
    End Get
    Set(value As Long)
      SetPropertyValue(Of Long)(NameOf(CisloDokladu), _cisloDokladu, value)
    End Set
  End Property

#Region "Organizácia"

  ''' <summary>
  ''' A Guid that is never set stays Guid.Empty. Size(150) does not constrain a Guid value.
  ''' </summary>
  Private _organizaciaOid As Guid
  <Size(150), ShowInGrid, DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OrganizaciaOid", "Oid organizácie")>
  Public Property OrganizaciaOid As Guid
    Get
      Return _organizaciaOid
    End Get
    Set(value As Guid)
      SetPropertyValue(Of Guid)(NameOf(OrganizaciaOid), _organizaciaOid, value)
    End Set
  End Property

  Private _organizaciaNazov As String
  <Size(150), ShowInGrid, DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
  Public Property OrganizaciaNazov As String
    Get
      Return _organizaciaNazov
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(OrganizaciaNazov), _organizaciaNazov, value)
    End Set
  End Property

#End Region

  ''' <summary>
  ''' Predpis and Uhrady are stored side by side with no derived difference, whereas tTlacakSaldo
  ''' also stores a separate Rozdiel.
  ''' </summary>
  Private _predpis As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "Predpis", "Predpis")>
  Public Property Predpis As Decimal
    Get
      Return _predpis
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Predpis), _predpis, value)
    End Set
  End Property

  Private _uhrady As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "Uhrady", "Uhrady")>
  Public Property Uhrady As Decimal
    Get
      Return _uhrady
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Uhrady), _uhrady, value)
    End Set
  End Property

  ''' <summary>
  ''' The four Uct figures (PS, Tvorba, Zrusenie, Stav) are stored independently, and their captions
  ''' repeat the property names. If the output expects Stav to follow from the other three, the code
  ''' that fills them must keep that relation, because no setter here recalculates it.
  ''' </summary>
  Private _oprPolUctPS As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolUctPS", "OprPolUctPS")>
  Public Property OprPolUctPS As Decimal
    Get
      Return _oprPolUctPS
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolUctPS), _oprPolUctPS, value)
    End Set
  End Property

  Private _oprPolUctTvorba As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolUctTvorba", "OprPolUctTvorba")>
  Public Property OprPolUctTvorba As Decimal
    Get
      Return _oprPolUctTvorba
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolUctTvorba), _oprPolUctTvorba, value)
    End Set
  End Property

  Private _oprPolUctZrusenie As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolUctZrusenie", "OprPolUctZrusenie")>
  Public Property OprPolUctZrusenie As Decimal
    Get
      Return _oprPolUctZrusenie
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolUctZrusenie), _oprPolUctZrusenie, value)
    End Set
  End Property

  Private _oprPolUctStav As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolUctStav", "OprPolUctStav")>
  Public Property OprPolUctStav As Decimal
    Get
      Return _oprPolUctStav
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolUctStav), _oprPolUctStav, value)
    End Set
  End Property

  ''' <summary>
  ''' The Dan group mirrors the Uct group with the same four suffixes and Decimal type. It is
  ''' likewise stored without any recalculation or cross-check against the Uct values.
  ''' </summary>
  Private _oprPolDanPS As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolDanPS", "OprPolDanPS")>
  Public Property OprPolDanPS As Decimal
    Get
      Return _oprPolDanPS
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolDanPS), _oprPolDanPS, value)
    End Set
  End Property

  Private _oprPolDanTvorba As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolDanTvorba", "OprPolDanTvorba")>
  Public Property OprPolDanTvorba As Decimal
    Get
      Return _oprPolDanTvorba
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolDanTvorba), _oprPolDanTvorba, value)
    End Set
  End Property

  Private _oprPolDanZrusenie As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolDanZrusenie", "OprPolDanZrusenie")>
  Public Property OprPolDanZrusenie As Decimal
    Get
      Return _oprPolDanZrusenie
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolDanZrusenie), _oprPolDanZrusenie, value)
    End Set
  End Property

  Private _oprPolDanStav As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "OprPolDanStav", "OprPolDanStav")>
  Public Property OprPolDanStav As Decimal
    Get
      Return _oprPolDanStav
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(OprPolDanStav), _oprPolDanStav, value)
    End Set
  End Property

  ''' <summary>
  ''' The due date is stored on its own. A date that is never assigned reads as 1/1/0001, VB's
  ''' default for Date.
  ''' </summary>
  Private _datumSplatnosti As Date
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti")>
  <Indexed()>
  Public Property DatumSplatnosti As Date
    Get
      Return _datumSplatnosti
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)(NameOf(DatumSplatnosti), _datumSplatnosti, value)
    End Set
  End Property

  ''' <summary>
  ''' The day count is supplied by the caller rather than derived from DatumSplatnosti. A row that
  ''' is never filled shows 0, which looks the same as zero days.
  ''' </summary>
  Private _dniPoSplatnosti As Long
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "DniPoSplatnosti", "Dni po splatnosti")>
  Public Property DniPoSplatnosti As Long
    Get
      Return _dniPoSplatnosti
    End Get
    Set(value As Long)
      SetPropertyValue(Of Long)(NameOf(DniPoSplatnosti), _dniPoSplatnosti, value)
    End Set
  End Property

  ''' <summary>
  ''' Any Decimal is accepted. Whether it holds a fraction or a whole percentage is up to the
  ''' filler, and nothing here checks the range.
  ''' </summary>
  Private _percentoOprPol As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "PercentoOprPol", "PercentoOprPol")>
  Public Property PercentoOprPol As Decimal
    Get
      Return _percentoOprPol
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(PercentoOprPol), _percentoOprPol, value)
    End Set
  End Property

#End Region

#End Region

#Region "Metódy"

  ''' <summary>
  ''' Returns an empty string, so the row gives no log text.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' The UnitOfWorkEcoSun session is passed straight to the base class. No other constructor
  ''' exists.
  ''' </summary>
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

#End Region


End Class
