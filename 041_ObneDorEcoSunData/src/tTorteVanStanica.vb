' XPO record on the XpoEcoSun base keyed by a unique Kluc of up to 100 characters, storing a
' PracoviskoOid as a bare Guid and an integer Revizia.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Baliareň), NazovTabulky("VeldeTro – tTorteVanStanica", "VeldeTro – tTorteVanStanica")>
Public Class tTorteVanStanica
  Inherits XpoEcoSun

  <Size(100), Indexed(Unique:=True)>
  Public Property Kluc As String

  Public Property PracoviskoOid As Guid
  Public Property Revizia As Integer

  Public Sub New(session As UnitOfWorkSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Me.Oid.ToString
    End Get
  End Property

End Class
