' Holds the selection strings, a grouping number and the row list for a printed asset report, as
' an object that XPO does not map to a table. A caller sets the four selection strings and
' Zoskupenie, attaches a list of tTlacakPrehladMajetku rows, and passes the object on. Only the
' class and ZoznamMajetkov carry the VisibleForReport marker. No member computes anything from
' another.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<NonPersistent()>
<ObneDor.Fw.Data.VisibleForReport>
<NazovTabulky("Tlač majetku", "Tlač majetku")>
Public Class tTlacakMajetkuHeader
  Inherits ObneDor.EcoSun.Data.XpoEcoSun

  Public Sub New(session As ObneDor.EcoSun.Data.UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Each selection string is stored exactly as given. Nothing here parses, splits or checks it,
  ''' and Nothing stays Nothing.
  ''' </summary>
  Private _vybraneUcty As String
  Public Property VybraneUcty As String
    Get
      Return _vybraneUcty
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(VybraneUcty), _vybraneUcty, value)
    End Set
  End Property

  Private _vybraneKategorie As String
  Public Property VybraneKategorie As String
    Get
      Return _vybraneKategorie
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(VybraneKategorie), _vybraneKategorie, value)
    End Set
  End Property

  Private _vybraneSkupiny As String
  Public Property VybraneSkupiny As String
    Get
      Return _vybraneSkupiny
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(VybraneSkupiny), _vybraneSkupiny, value)
    End Set
  End Property

  Private _vybraneHS As String
  Public Property VybraneHS As String
    Get
      Return _vybraneHS
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(VybraneHS), _vybraneHS, value)
    End Set
  End Property

  ''' <summary>
  ''' The list is held by reference. SetPropertyValue compares the old and new list, so assigning a
  ''' different list raises a change notification, but adding rows to the same list does not.
  ''' </summary>
  Private _ZoznamMajetkov As List(Of tTlacakPrehladMajetku)
  <ObneDor.Fw.Data.VisibleForReport>
  Public Property ZoznamMajetkov As List(Of tTlacakPrehladMajetku)
    Get
      Return _ZoznamMajetkov
    End Get
    Set(value As List(Of tTlacakPrehladMajetku))
      SetPropertyValue(Of List(Of tTlacakPrehladMajetku))(NameOf(ZoznamMajetkov), _ZoznamMajetkov, value)
    End Set
  End Property

  Private _Zoskupenie As Integer
  Public Property Zoskupenie As Integer
    Get
      Return _Zoskupenie
    End Get
    Set(value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Zoskupenie), _Zoskupenie, value)
    End Set
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

End Class
