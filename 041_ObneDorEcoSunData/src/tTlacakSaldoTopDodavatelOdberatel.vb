' Carries one organisation's totals for the top list: its Guid and name, with summed Predpis and
' Uhrady. The class is non-persistent and outside code fills every value; no setter derives
' anything. Every caption is keyed to tTlacakSaldoOprPol, so this class shares those resource
' entries.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Tools
Imports System.ComponentModel
Imports ObneDor.EcoSun.Base
Imports DevExpress.Xpo

<TypTabulky(CType(0, TypTabulkyAttribute.Ciselnik))>
<Aplikacia(CType(13, eAplikaciaTyp))>
<NazovTabulky("Pracovná tabuľka pre tlač top odberatelov a dodavatelov", "Pracovná tabuľka pre tlač top odberatelov a dodavatelov")>
<NonPersistent()>
Public Class tTlacakSaldoTopDodavatelOdberatel
  Inherits XPObjectObneDor

#Region "Property"

#Region "Saldo"

#Region "Organizácia"

  ''' <summary>
  ''' OrganizaciaOid defaults to Guid.Empty when no organisation is set.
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
  ''' SumPredpis and Uhrady are totals supplied by the caller. Nothing here ranks or sorts rows, so
  ''' any top order comes from the code that builds and orders the list.
  ''' </summary>
  Private _sumPredpis As Decimal
  <DXDisplayName(GetType(tTlacakSaldoOprPol), "EcoSunDataRes", "SumPredpis", "SumPredpis")>
  Public Property SumPredpis As Decimal
    Get
      Return _sumPredpis
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(SumPredpis), _sumPredpis, value)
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

#End Region

#End Region

#Region "Metódy"

  ''' <summary>
  ''' Returns an empty string, so the row gives no log text.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return ""
    End Get
  End Property


  ''' <summary>
  ''' The only constructor; it passes the UnitOfWorkEcoSun session to the base class.
  ''' </summary>
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

#End Region

End Class
