' A non-persistent XpoEcoSun object pairing two decimal amounts with two tSaldo records and one
' tSaldoPol for each. Nothing here computes or links them, and LogString returns an empty string.
Imports ObneDor.Fw
Imports ObneDor.Fw.Data

<Aplikacia(Base.eAplikaciaTyp.EcoSun)>
<DevExpress.Xpo.NonPersistent>
Public Class tVysporiadaniePreddavku
  Inherits XpoEcoSun

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)

  End Sub

  Public Property Preddavok As Decimal
  Public Property Vysporiadanie As Decimal

  Public Property Predfaktura As tSaldo
  Public Property PredfakturaUhrada As tSaldoPol
  Public Property VyuctovaciaFA As tSaldo
  Public Property VyuctovaciaFAUhrada As tSaldoPol

  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property
End Class
