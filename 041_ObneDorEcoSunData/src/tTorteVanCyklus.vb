' XPO record for a cycle, at most one per tBjPlanVyroby, storing Pracovisko, PracovnyDen, related
' Oids as plain Guids, descriptive text fields, the integers PosledneDl and Revizia, and a Stav;
' tTorteVanDl, tTorteVanAudit and tTorteVanSmena rows point back to it.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Baliareň), NazovTabulky("VeldeTro krabice – tTorteVanCyklus", "VeldeTro krabice – tTorteVanCyklus")>
Public Class tTorteVanCyklus
  Inherits XpoEcoSunRocna

  ''' <summary>
  ''' Unique index: a second cycle for the same tBjPlanVyroby cannot be saved.
  ''' </summary>
  <Indexed(Unique:=True)>
  Public Property PlanVyroby As tBjPlanVyroby

  Public Property Pracovisko As tBjPracovisko
  Public Property PracovnyDen As Date

  ''' <summary>
  ''' Unique, up to 180 characters: no two cycles may hold an equal AktivnyKluc.
  ''' </summary>
  <Size(180), Indexed(Unique:=True)>
  Public Property AktivnyKluc As String

  ''' <summary>
  ''' These Oids are bare Guids, not XPO references, so the database keeps no foreign key to the
  ''' rows they name.
  ''' </summary>
  Public Property BalenieOid As Guid
  Public Property VyrobokOid As Guid
  Public Property StrojOid As Guid
  Public Property OddelenieOid As Guid

  <Size(250)>
  Public Property FirmaText As String

  <Size(250)>
  Public Property ResinKod As String

  <Size(250)>
  Public Property ResinNazov As String


  Public Property StrojText As String
  Public Property LeaderText As String
  Public Property OperatorText As String
  Public Property ResinMaker As String
  Public Property ResinGrade As String
  Public Property ResinColor As String
  Public Property BaliciMnozstvo As Int32

  <Size(100)>
  Public Property KodVyrobku As String

  <Size(250)>
  Public Property NazovVyrobku As String

  <Size(500)>
  Public Property ResinText As String

  <Size(250)>
  Public Property Tlaciaren As String

  <Size(100)>
  Public Property Pocitac As String

  Public Property DvojZmenka As Boolean
  Public Property LimitGood As Decimal
  Public Property PosledneDl As Int32
  Public Property Revizia As Int32
  Public Property Stav As TorteVanStavCyklu

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Me.Oid.ToString
    End Get
  End Property

End Class
