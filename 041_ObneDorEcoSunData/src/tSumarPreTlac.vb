' Carries numeric totals, their worded and text forms, counts, contact strings and sums used for
' printing, as a non-persistent object registered for both the EcoSunWeb and EcoSun application
' types. Every member is a plain auto-property, so no amount is derived from another here. The
' caller must fill each number together with its matching text.
Imports ObneDor.Fw
Imports ObneDor.Fw.Data

<Aplikacia(Base.eAplikaciaTyp.EcoSunWeb)>
<Aplikacia(Base.eAplikaciaTyp.EcoSun)>
<DevExpress.Xpo.NonPersistent>
Public Class tSumarPreTlac
  Inherits XPObjectObneDor


  ''' <summary>
  ''' Unlike the EcoSun summaries, this constructor takes a UnitOfWorkSun session.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkSun)
    MyBase.New(session)

  End Sub
  Public Property Celkom As Decimal
  Public Property CelkomKUhrade As Decimal
  Public Property CmCelkomKUhrade As Decimal

  Public Property CelkomText As String
  Public Property CelkomSlovom As String
  Public Property CelkomKUhradeSlovom As String
  Public Property CmCelkomKUhradeSlovom As String
  Public Property CelkomKUhradeText As String
  'Zalohy
  Public Property ZalohaPercento As Decimal
  Public Property ZalohaPercentoSlovom As String
  Public Property ZalohaPercentoText As String

  Public Property KodMeny As String
  Public Property Vystavil As String
  Public Property VystavilFA As String
  Public Property VystavilTelefon As String
  Public Property VystavilMail As String
  Public Property PocetUhradPFa As Integer
  Public Property PocetUhradPDFa As Integer

  ''vlastna prevadzka
  Public Property VlastnaPrevadzkaNazov As String
  Public Property VlastnaPrevadzkaAdresa As String
  Public Property VlastnyTelefon As String
  Public Property VlastnyMail As String
  Public Property VlastneICDPH As String
  ''obaly
  Public Property ObalyZaklad As Decimal
  Public Property ObalyCelkom As Decimal
  Public Property HmotnostCelkom As Decimal


  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

End Class
