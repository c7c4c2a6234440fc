' Holds one non-persistent summary row of waste quantities for an Obdobie string, for display
' rather than storage. Each of six material categories keeps three decimal columns: the bare name
' plus the Z and T suffixed ones. Nothing here computes or cross-checks those columns. Display
' names come from the EcoSunDataRes resources, keyed against tKatalog rather than this class. The
' row is tagged both by the free string typ and by TypEnum.
Imports ObneDor.Fw
Imports ObneDor.Fw.Data

<DevExpress.Xpo.NonPersistent>
<Aplikacia(Base.eAplikaciaTyp.EcoSun)>
Public Class tSumarOdpadov
  Inherits XPObjectObneDor


  ''' <summary>
  ''' Each member carries a Description attribute that supplies the text shown instead of the VE or
  ''' PE name.
  ''' </summary>
  Public Enum etypOdpad
    <System.ComponentModel.Description("Výdaj")>
    VE
    <System.ComponentModel.Description("Príjem")>
    PE
  End Enum

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)

  End Sub


  ''' <summary>
  ''' Size(10) records a ten-character length in the metadata; nothing in this class formats or
  ''' checks the value.
  ''' </summary>
  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Obdobie"), XE.Size(10)>
  Public Property Obdobie As String

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PapierovyOdpad")>
  Public Property PapierovyOdpad As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PapierovyOdpadZ")>
  Public Property PapierovyOdpadZ As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PapierovyOdpadT")>
  Public Property PapierovyOdpadT As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PlastovyOdpad")>
  Public Property PlastovyOdpad As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PlastovyOdpadZ")>
  Public Property PlastovyOdpadZ As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "PlastovyOdpadT")>
  Public Property PlastovyOdpadT As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DrevenyOdpad")>
  Public Property DrevenyOdpad As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DrevenyOdpadZ")>
  Public Property DrevenyOdpadZ As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DrevenyOdpadT")>
  Public Property DrevenyOdpadT As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KovovyOdpad")>
  Public Property KovovyOdpad As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KovovyOdpadZ")>
  Public Property KovovyOdpadZ As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "KovovyOdpadT")>
  Public Property KovovyOdpadT As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SklenenyOdpad")>
  Public Property SklenenyOdpad As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SklenenyOdpadZ")>
  Public Property SklenenyOdpadZ As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SklenenyOdpadT")>
  Public Property SklenenyOdpadT As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ElektroOdpad")>
  Public Property ElektroOdpad As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ElektroOdpadZ")>
  Public Property ElektroOdpadZ As Decimal

  <DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "ElektroOdpadT")>
  Public Property ElektroOdpadT As Decimal

  ''' <summary>
  ''' Returning an empty LogString gives this summary row no log text.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' typ and TypEnum are separate auto-properties. Setting one does not update the other, so
  ''' whoever fills the row must keep them in agreement.
  ''' </summary>
  <XE.Size(XE.SizeAttribute.DefaultStringMappingFieldSize)>
  Public Property typ As String

  Public Property TypEnum As etypOdpad

End Class
