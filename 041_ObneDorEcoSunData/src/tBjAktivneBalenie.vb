' Persistent XPO record tying a Pracovisko, Plan and Balenie to a PocetKusov count; LogString
' reports its Kluc.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Baliareň), NazovTabulky("Aktívne balenie skenovania", "Aktívne balenia skenovania")>
Public Class tBjAktivneBalenie
  Inherits XpoEcoSunRocna

  Public Property Pracovisko As tBjPracovisko
  Public Property Plan As tBjPlanVyroby
  Public Property Balenie As tMjPV
  Public Property PocetKusov As Integer

  ''' <summary>
  ''' Unique index of at most 64 characters: a second record with an equal Kluc cannot be saved.
  ''' </summary>
  <Size(64), Indexed(Unique:=True)>
  Public Property Kluc As String

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Me.Kluc
    End Get
  End Property

End Class
