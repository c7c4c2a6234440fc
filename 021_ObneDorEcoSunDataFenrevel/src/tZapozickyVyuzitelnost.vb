' Holds one report row for a catalogue item in a given month and year, with its unit, price,
' quantity, value, potential value and a percentage derived from the last two. PridajVyuzitelnost
' folds another row into this one by adding the two values and recomputing the percentage from the
' new totals, so many rows can be merged into one. The class is not mapped to a table.
Imports System.ComponentModel
Imports DevExpress.Xpo

<NonPersistent>
Public Class tZapozickyVyuzitelnost
  Inherits EcoSunPersistentBase
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Month and year are nullable, so a row can exist without them, and LogString then shows blanks
  ''' in their place.
  ''' </summary>
  Private _mesiac As Integer?
  ''' <summary>
  ''' DXDisplayName takes the caption from the EcoSunDataRes resources under the given key, and the
  ''' last argument is the fallback text.
  ''' </summary>
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(Mesiac), NameOf(Mesiac))>
  Public Property Mesiac As Integer?
    Get
      Return _mesiac
    End Get
    Set(ByVal value As Integer?)
      SetPropertyValue(NameOf(Mesiac), _mesiac, value)
    End Set
  End Property

  Private _rok As Integer?
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(Rok), NameOf(Rok))>
  Public Property Rok As Integer?
    Get
      Return _rok
    End Get
    Set(ByVal value As Integer?)
      SetPropertyValue(NameOf(Rok), _rok, value)
    End Set
  End Property

  Private _katalogCislo As String
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(KatalogCislo), "Číslo")>
  Public Property KatalogCislo As String
    Get
      Return _katalogCislo
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(KatalogCislo), _katalogCislo, value)
    End Set
  End Property

  Private _katalogNazov As String
  ''' <summary>
  ''' Size(100) sets the maximum length XPO uses for this string member.
  ''' </summary>
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(KatalogNazov), "Názov"), Size(100)>
  Public Property KatalogNazov As String
    Get
      Return _katalogNazov
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(KatalogNazov), _katalogNazov, value)
    End Set
  End Property

  Private _mJ As String
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(MJ), NameOf(MJ)), Size(100)>
  Public Property MJ As String
    Get
      Return _mJ
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(MJ), _mJ, value)
    End Set
  End Property

  Private _cenaBezDPH As Decimal
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(CenaBezDPH), "Cena bez DPH")>
  Public Property CenaBezDPH As Decimal
    Get
      Return _cenaBezDPH
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(CenaBezDPH), _cenaBezDPH, value)
    End Set
  End Property

  ''' <summary>
  ''' PridajVyuzitelnost does not touch this value, so after a merge the receiving row keeps its own
  ''' quantity.
  ''' </summary>
  Private _zapozicaneMnozstvo As Decimal
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(ZapozicaneMnozstvo), "Zapožičané množstvo")>
  Public Property ZapozicaneMnozstvo As Decimal
    Get
      Return _zapozicaneMnozstvo
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(ZapozicaneMnozstvo), _zapozicaneMnozstvo, value)
    End Set
  End Property

  Private _hodnotaZapoziciek As Decimal
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(HodnotaZapoziciek), "Hodnota zápožičiek")>
  Public Property HodnotaZapoziciek As Decimal
    Get
      Return _hodnotaZapoziciek
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(HodnotaZapoziciek), _hodnotaZapoziciek, value)
    End Set
  End Property

  Private _potencialnaHodnota As Decimal
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(PotencialnaHodnota), "Potenciálna hodnota")>
  Public Property PotencialnaHodnota As Decimal
    Get
      Return _potencialnaHodnota
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(PotencialnaHodnota), _potencialnaHodnota, value)
    End Set
  End Property

  ''' <summary>
  ''' Setting HodnotaZapoziciek or PotencialnaHodnota directly does not update this percentage. Only
  ''' PridajVyuzitelnost derives it.
  ''' </summary>
  Private _vyuzitelnost As Decimal
  <DXDisplayName(GetType(tZapozickyVyuzitelnost), "EcoSunDataRes", NameOf(Vyuzitelnost), "Využiteľnosť")>
  Public Property Vyuzitelnost As Decimal
    Get
      Return _vyuzitelnost
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(Vyuzitelnost), _vyuzitelnost, value)
    End Set
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      Return $"{Rok} {Mesiac} {KatalogCislo}"
    End Get
  End Property

  ''' <summary>
  ''' Example: values 30 and 20 with potentials 100 and 100 give 50 over 200, so Vyuzitelnost
  ''' becomes 25. Only HodnotaZapoziciek and PotencialnaHodnota are added; the price, quantity and
  ''' text fields keep this row's values.
  ''' </summary>
  Public Sub PridajVyuzitelnost(zapozickyVyuzitelnost As tZapozickyVyuzitelnost)
    HodnotaZapoziciek += zapozickyVyuzitelnost.HodnotaZapoziciek
    PotencialnaHodnota += zapozickyVyuzitelnost.PotencialnaHodnota
    ' A zero potential value yields 0 instead of dividing by zero. The ratio is multiplied by 100
    ' to give a percentage.
    Vyuzitelnost = If(_potencialnaHodnota = 0, 0, (_hodnotaZapoziciek / _potencialnaHodnota) * 100)
  End Sub

End Class
