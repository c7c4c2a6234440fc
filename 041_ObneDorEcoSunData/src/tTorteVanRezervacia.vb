' XPO record on the XpoEcoSun base, opened with a UnitOfWorkSun, storing a StanicaKluc, a
' CyklusOid as a bare Guid, a Rok and an Ukoncena flag under a Kluc.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Baliareň), NazovTabulky("VeldeTro – tTorteVanRezervacia", "VeldeTro – tTorteVanRezervacia")>
Public Class tTorteVanRezervacia
  Inherits XpoEcoSun

  ''' <summary>
  ''' Unique: a repeated Kluc cannot be saved.
  ''' </summary>
  <Size(200), Indexed(Unique:=True)>
  Public Property Kluc As String

  <Size(100)>
  Public Property StanicaKluc As String

  Public Property CyklusOid As Guid
  Public Property Rok As Integer
  Public Property Ukoncena As Boolean

  Public Sub New(session As UnitOfWorkSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Me.Oid.ToString
    End Get
  End Property

End Class
