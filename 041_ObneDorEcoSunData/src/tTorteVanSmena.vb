' XPO record of per-Smena corrections for a tTorteVanCyklus: GoodKorekcia, NGKorekcia, PrestojMin
' with its PrestojPotvrdeny flag, an Uzavreta flag, a Dovod text and a linked tBjVysledokVyroby.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Baliareň), NazovTabulky("VeldeTro krabice – tTorteVanSmena", "VeldeTro krabice – tTorteVanSmena")>
Public Class tTorteVanSmena
  Inherits XpoEcoSunRocna

  ''' <summary>
  ''' Unique index over Cyklus and Smena: one row per eTypZmeny value within a cycle.
  ''' </summary>
  <Indexed("Smena", Unique:=True)>
  Public Property Cyklus As tTorteVanCyklus

  Public Property Smena As eTypZmeny
  Public Property GoodKorekcia As Integer

  Public Property NGKorekcia As Integer
  Public Property PrestojMin As Integer
  Public Property PrestojPotvrdeny As Boolean
  Public Property Uzavreta As Boolean

  <Size(1000)>
  Public Property Dovod As String
  Public Property Vysledok As tBjVysledokVyroby

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Me.Oid.ToString
    End Get
  End Property

End Class
