' XPO record of one numbered Dl within a tTorteVanCyklus, holding Mnozstvo, PocetKopii, Stav,
' Pokusy, PokusToken, Prevzate, a ChybaTlace text and Pdf bytes.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Baliareň), NazovTabulky("VeldeTro krabice – tTorteVanDl", "VeldeTro krabice – tTorteVanDl")>
Public Class tTorteVanDl
  Inherits XpoEcoSunRocna

  Public Property RucneOpakovanie As Boolean

  ''' <summary>
  ''' Unique index over Cyklus and Poradie: each Poradie number occurs once per cycle.
  ''' </summary>
  <Indexed("Poradie", Unique:=True)>
  Public Property Cyklus As tTorteVanCyklus

  Public Property Poradie As Integer
  Public Property Mnozstvo As Integer
  Public Property Stav As TorteVanStavDl
  Public Property PocetKopii As Integer

  Public Property Pokusy As Integer

  Public Property PokusToken As Guid

  Public Property Prevzate As DateTime

  <Size(2000)>
  Public Property ChybaTlace As String

  ''' <summary>
  ''' Unlimited size maps Pdf to a large binary column with no length cap.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  Public Property Pdf As Byte()

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Me.Oid.ToString
    End Get
  End Property

End Class
