' Defines a lookup entity for contract price items that holds a name of up to 100 characters.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ines), NazovTabulky("Cenová položka", "Číselník cenových položiek")>
Public Class tZmluvaPolozkaCiselnik
  Inherits XpoEcoSun

  ''' <summary>
  ''' Shared by all instances and excluded from persistence, these Type fields name the edit and
  ''' grid form types, and nothing here assigns them.
  ''' </summary>
  <NonPersistent> Public Shared EditForm As Type
  <NonPersistent> Public Shared GridForm As Type

  Private _nazov As String

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  <Size(100), DXDisplayName(GetType(tZmluvaPolozkaCiselnik), "EcoSunDataRes", "Nazov", "Názov")>
  Public Property Nazov As String
    Get
      Return _nazov
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Nazov", _nazov, value)
    End Set
  End Property

  ''' <summary>
  ''' Log text is the name alone.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return Nazov
    End Get
  End Property

End Class
