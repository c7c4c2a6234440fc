' Defines a stored lookup-table entity for the EcoSun application that holds only a name, listed
' under its singular and plural Slovak table captions.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ines), NazovTabulky("Činnosť organizácie", "Činnosti organizácie"), Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tCinnostOrganizacie
  Inherits XpoEcoSun

  Private _Nazov As String

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub


  <Size(200), ShowInGrid(InGrid.All), DXDisplayName(GetType(tCinnostOrganizacie), "EcoSunDataRes", "Nazov", "Názov")>
  Public Property Nazov As String
    Get
      Return _Nazov
    End Get
    Set(value As String)
      ' SetPropertyValue assigns the value through XPO, so the change to Nazov is tracked and
      ' announced.
      SetPropertyValue(Of String)("Nazov", _Nazov, value)
    End Set
  End Property

  <DXDisplayName(GetType(tCinnostOrganizacie), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      ' Log entries identify the record by its name alone.
      Return Nazov
    End Get
  End Property
End Class
