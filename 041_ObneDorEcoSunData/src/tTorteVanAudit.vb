' Append-only XPO audit row of a tTorteVanCyklus recording Operacia, Detail, Cas, UzivatelOid,
' Pocitac and a tTorteVanDl; OnSaving and OnDeleting throw, so a stored row is never changed or
' deleted.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Baliareň), NazovTabulky("VeldeTro krabice – tTorteVanAudit", "VeldeTro krabice – tTorteVanAudit")>
Public Class tTorteVanAudit
  Inherits XpoEcoSunRocna

  ''' <summary>
  ''' Unique index over Cyklus and Revizia: one audit row per revision of a cycle.
  ''' </summary>
  <Indexed("Revizia", Unique:=True)>
  Public Property Cyklus As tTorteVanCyklus

  Public Property Revizia As Integer
  Public Property Dl As tTorteVanDl

  <Size(100)>
  Public Property Operacia As String

  <Size(2000)>
  Public Property Detail As String

  Public Property Cas As Date
  Public Property UzivatelOid As Guid

  <Size(100)>
  Public Property Pocitac As String

  Protected Overrides Sub OnSaving()
    ' A save passes only while NovyZaznam is true.
    If Not Me.NovyZaznam Then
      Throw New InvalidOperationException("Audit krabíc je nemenný.")
    End If
    MyBase.OnSaving()
  End Sub

  Protected Overrides Sub OnDeleting()
    Throw New InvalidOperationException("Audit krabíc nemožno vymazať.")
  End Sub

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Me.Oid.ToString
    End Get
  End Property

End Class
