' Declares three XPO persistent classes for the EcoSun application, each bound to a
' UnitOfWorkEcoSun session through its constructor and marked by attributes with its application,
' table type and display names. Each class overrides LogString to give a short text form of a row.
' tPredkontUcet also exposes a read-only CelyNazov, derived from Kod and Nazov. tPredkontMix
' stores mixed rows, telling them apart by an eTypZaznamu value.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Predkontacia HS 
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Data), NazovTabulky("Predkontácia HS", "Predkontácie HS")>
Public Class tPredkontHs
  Inherits XpoEcoSun

  Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Size(4) limits the persisted Kod column to four characters.
  ''' </summary>
  <Size(4), DevExpress.Xpo.DisplayName("Kód"), DXDisplayName(GetType(tPredkontHs), "EcoSunDataRes", NameOf(Kod), "Kód")>
  Public Property Kod As String

  <DXDisplayName(GetType(tPredkontHs), "EcoSunDataRes", NameOf(Nazov), "Názov")>
  Public Property Nazov As String

  Public Property Aplikacia As eAplikaciaTyp

  Public Overrides ReadOnly Property LogString As String
    Get
      ' VB's & operator treats Nothing as an empty string, so a missing Kod or Nazov still yields
      ' text; for example, Kod "A1" with Nazov "X" gives "A1 X".
      Return Kod & " " & Nazov
    End Get
  End Property

End Class

''' <summary>
''' Prekontácia účtov
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Data), NazovTabulky("Prekontácia účtov", "Prekontácie účtov")>
Public Class tPredkontUcet
  Inherits XpoEcoSun

  Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  <Size(4), DevExpress.Xpo.DisplayName("Kód"), DXDisplayName(GetType(tPredkontUcet), "EcoSunDataRes", NameOf(Kod), "Kód")>
  Public Property Kod As String

  Public Property Poradie As Integer

  <DXDisplayName(GetType(tPredkontUcet), "EcoSunDataRes", NameOf(Nazov), "Názov")>
  Public Property Nazov As String

  <DXDisplayName(GetType(tPredkontUcet), "EcoSunDataRes", NameOf(Pouzitie), "Použitie")>
  Public Property Pouzitie As ePredkontHlavPol

  ''' <summary>
  ''' XPO can evaluate this alias expression inside queries; for example, Kod "311" with Nazov "Odb"
  ''' gives "311 (Odb)".
  ''' </summary>
  <PersistentAlias("Kod + ' ('+Nazov+')'"), DevExpress.Xpo.DisplayName("Celý názov")>
  Public ReadOnly Property CelyNazov As String
    Get
      ' EvaluateAlias runs the same expression on this object, so the in-memory value matches the
      ' query form.
      Return CStr(EvaluateAlias("CelyNazov"))
    End Get
  End Property

  Public Property Aplikacia As eAplikaciaTyp

  Public Overrides ReadOnly Property LogString As String
    Get
      Return Kod & " " & Nazov
    End Get
  End Property

End Class

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Data), NazovTabulky("PredkontMix", "PredkontMix")>
Public Class tPredkontMix
  Inherits XpoEcoSun

  Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Enum eTypZaznamu
    Symbol
    Main
    ' s18g: the other version's names 002's EditPredkontaciaOasis gives its mixed lookup rows: a real account (Main), a symbolic
    ' account definition (Symbol), a document-type row
    <System.ComponentModel.Browsable(False)> Ucet = Main
    ''' <summary>
    ''' These aliases share values with Symbol and Main, so they parse and compare equal to them;
    ''' Browsable(False) hides them from UI that honours the attribute.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> UcetDef = Symbol
    <System.ComponentModel.Browsable(False)> UcetSymbol = Symbol
    <System.ComponentModel.Browsable(False)> TypPohybu = 2
  End Enum

  <Indexed>
  <DXDisplayName(GetType(tPredkontMix), "EcoSunDataRes", NameOf(IDOid), "ID Oid")>
  Public Property IDOid As Guid

  <Size(100), Indexed>
  <DXDisplayName(GetType(tPredkontMix), "EcoSunDataRes", NameOf(Kod), "Kod")>
  Public Property Kod As String

  <Size(100)>
  <DXDisplayName(GetType(tPredkontMix), "EcoSunDataRes", NameOf(Popis), "Popis")>
  Public Property Popis As String

  <DXDisplayName(GetType(tPredkontMix), "EcoSunDataRes", NameOf(Typ), "Typ")>
  Public Property Typ As eTypZaznamu


  Public Overrides ReadOnly Property LogString As String
    Get
      ' Returns an empty string, so rows of this class add no text wherever LogString is shown.
      Return String.Empty
    End Get
  End Property

End Class
