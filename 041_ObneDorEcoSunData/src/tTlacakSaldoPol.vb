' Represents one payment row that a tTlacakSaldo line lists in its RozpisaneUhrady. The row holds
' a date, an amount, a remainder, days past due, the payment form and the document kind. It is
' non-persistent and its values are set from outside. The only derived member formats the payment
' form together with the document kind for display.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Tools
Imports System.ComponentModel
Imports ObneDor.EcoSun.Base
Imports DevExpress.Xpo

<TypTabulky(CType(0, TypTabulkyAttribute.Ciselnik))>
<Aplikacia(CType(13, eAplikaciaTyp))>
<Aplikacia(CType(11, eAplikaciaTyp))>
<NazovTabulky("TlacakSaldoPol", "TlacakSaldoPol")>
<NonPersistent()>
Public Class tTlacakSaldoPol
  Inherits XPObjectObneDor

#Region "Property"

  Private _datum As Date
  <DXDisplayName(GetType(tTlacakSaldoPol), "EcoSunDataRes", "Datum", "Dátum")>
  Public Property Datum As Date
    Get
      Return _datum
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
    End Set
  End Property

  Private _uhrada As Decimal
  <DXDisplayName(GetType(tTlacakSaldoPol), "EcoSunDataRes", "Uhrada", "Úhrada")>
  Public Property Uhrada As Decimal
    Get
      Return _uhrada
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Uhrada), _uhrada, value)
    End Set
  End Property

  ''' <summary>
  ''' Rozdiel is stored as given and never computed from Uhrada or from the parent line's amounts.
  ''' </summary>
  Private _rozdiel As Decimal
  <DXDisplayName(GetType(tTlacakSaldoPol), "EcoSunDataRes", "Rozdiel", "Rozdiel")>
  Public Property Rozdiel As Decimal
    Get
      Return _rozdiel
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Rozdiel), _rozdiel, value)
    End Set
  End Property

  Private _dniPoSplatnosti As Long
  <DXDisplayName(GetType(tTlacakSaldoPol), "EcoSunDataRes", "DniPoSplatnosti", "Dni po splatnosti")>
  Public Property DniPoSplatnosti As Long
    Get
      Return _dniPoSplatnosti
    End Get
    Set(value As Long)
      SetPropertyValue(Of Long)(NameOf(DniPoSplatnosti), _dniPoSplatnosti, value)
    End Set
  End Property

  Private _formaUhrady As eFormaUhrady
  <DXDisplayName(GetType(tTlacakSaldoPol), "EcoSunDataRes", "FormaUhrady", "Forma úhrady")>
  Public Property FormaUhrady As eFormaUhrady
    Get
      Return _formaUhrady
    End Get
    Set(value As eFormaUhrady)
      SetPropertyValue(Of eFormaUhrady)(NameOf(FormaUhrady), _formaUhrady, value)
    End Set
  End Property

  ''' <summary>
  ''' Its caption is keyed to tTlacakSaldo, so it shares that resource entry.
  ''' </summary>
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

#End Region

#Region "Metódy"

  ''' <summary>
  ''' Uses the same mapping as tTlacakSaldo.FormaUhradyPlusDruhDokladu, but on this row's
  ''' DruhDokladu. Example: OnlineZaplatene with DruhDokladu = "Y" gives "OnlineU/Y", and an
  ''' unmapped form gives "&lt;member name&gt;/Y". The two copies are separate, so changing a prefix
  ''' in one does not change the other.
  ''' </summary>
  Public ReadOnly Property FormaUhradyPlusDruhDokladu As String
    Get
      If Me.FormaUhrady = eFormaUhrady.PlatobnaKarta Then Return $"PK/{DruhDokladu}"
      If Me.FormaUhrady = eFormaUhrady.ZauctPreddavku Then Return $"ZuctPredd/{DruhDokladu}"
      If Me.FormaUhrady = eFormaUhrady.OnlinePrevodNaUcet Then Return $"OnlinePreU/{DruhDokladu}"
      If Me.FormaUhrady = eFormaUhrady.OnlineZaplatene Then Return $"OnlineU/{DruhDokladu}"
      Return $"{Me.FormaUhrady}/{DruhDokladu}"
    End Get
  End Property

  ''' <summary>
  ''' Returns an empty string, so the row gives no log text.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' The UnitOfWorkEcoSun session is passed to the base class. This is the only way to create a
  ''' row.
  ''' </summary>
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

#End Region

End Class
