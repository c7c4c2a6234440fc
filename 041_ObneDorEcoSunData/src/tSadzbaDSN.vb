' Defines a persistent list entry for EcoSun that holds a code, an active flag, a decimal rate, a
' unit from Data.eMjDSN and a description. Each property keeps its value in a private field and
' writes through XPO's SetPropertyValue, so edits are tracked for saving. LogString always returns
' an empty string.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Eco_Sun), TypTabulky(TypTabulkyAttribute.Ciselnik.Data), NazovTabulky("Sadzba DNS", "Sadzby DNS")>
Public Class tSadzbaDSN
  Inherits Data.XpoEcoSun

  Private _kod As String
  Private _aktivna As Boolean
  Private _sadzba As Decimal
  Private _mj As Data.eMjDSN
  Private _popis As String

  ''' <summary>
  ''' Takes a UnitOfWorkSun, which is a different session type from the UnitOfWorkEcoSun used by the
  ''' other classes here, so instances must be created in that session.
  ''' </summary>
  Public Sub New(session As UnitOfWorkSun)
    MyBase.New(session)
  End Sub


  ''' <summary>
  ''' Kod allows at most 5 characters, while Popis allows 250.
  ''' </summary>
  <Size(5), ShowInGrid, DXDisplayName(GetType(tSadzbaDSN), "EcoSunDataRes", "Kod", "Kód")>
  Public Property Kod As String
    Get
      Return _kod
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Kod", _kod, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSadzbaDSN), "EcoSunDataRes", "Aktivna", "Aktívna")>
  Public Property Aktivna As Boolean
    Get
      Return _aktivna
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("Aktivna", _aktivna, value)
    End Set
  End Property

  <ShowInGrid, DXDisplayName(GetType(tSadzbaDSN), "EcoSunDataRes", "Sadzba", "Sadzba")>
  Public Property Sadzba As Decimal
    Get
      Return _sadzba
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Sadzba", _sadzba, value)
    End Set
  End Property

  ''' <summary>
  ''' XPO stores the enum as its underlying integer value, so renumbering Data.eMjDSN members
  ''' changes the meaning of rows already saved.
  ''' </summary>
  <ShowInGrid, DXDisplayName(GetType(tSadzbaDSN), "EcoSunDataRes", "MJ", "MJ")>
  Public Property MJ As Data.eMjDSN
    Get
      Return _mj
    End Get
    Set(value As Data.eMjDSN)
      SetPropertyValue(Of Data.eMjDSN)("MJ", _mj, value)
    End Set
  End Property

  <Size(250), ShowInGrid, DXDisplayName(GetType(tSadzbaDSN), "EcoSunDataRes", "Popis", "Popis")>
  Public Property Popis As String
    Get
      Return _popis
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Popis", _popis, value)
    End Set
  End Property

#Region "Properties"
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property
#End Region

End Class
