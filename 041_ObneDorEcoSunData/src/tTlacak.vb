' Defines a DevExpress XPO persistent class whose records hold 87 text values, 34 decimal values
' and one integer. Each value has a private field and a public property. Every setter passes its
' field and its own property name to XPO's SetPropertyValue. That call writes the field by
' reference and lets the session track the change. Display captions come from DXDisplayName
' attributes: each name is looked up in the EcoSunDataRes resources, and the name itself is used
' when no entry is found. LogString, overridden from XpoEcoSun, reduces the whole record to its
' first text value.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Utils

''' <summary>
''' The class-level attributes come from the ObneDor.Fw namespaces. NazovTabulky receives the
''' literal "Tlacak" twice, which differs from the class name tTlacak. Renaming the class therefore
''' does not change what those attributes carry, and changing the literals is a separate step.
''' </summary>
<Aplikacia()> <TypTabulky(TypTabulkyAttribute.Ciselnik.obsah)>
<NazovTabulky("Tlacak", "Tlacak")>
Public Class tTlacak : Inherits XpoEcoSun

  ''' <summary>
  ''' Backing fields for the 87 text properties. A String field starts as Nothing, so on a fresh
  ''' object every text getter returns Nothing until a value is set or loaded. LogString does the
  ''' same, because it reads Pole1.
  ''' </summary>
  Private _pole1 As String
  Private _pole2 As String
  Private _pole3 As String
  Private _pole4 As String
  Private _pole5 As String
  Private _pole6 As String
  Private _pole7 As String
  Private _pole8 As String
  Private _pole9 As String
  Private _pole10 As String
  Private _pole11 As String
  Private _pole12 As String
  Private _pole13 As String
  Private _pole14 As String
  Private _pole15 As String
  Private _pole16 As String
  Private _pole17 As String
  Private _pole18 As String
  Private _pole19 As String
  Private _pole20 As String
  Private _pole21 As String
  Private _pole22 As String
  Private _pole23 As String
  Private _pole24 As String
  Private _pole25 As String
  Private _pole26 As String
  Private _pole27 As String
  Private _pole28 As String
  Private _pole29 As String
  Private _pole30 As String
  Private _pole31 As String
  Private _pole32 As String
  Private _pole33 As String
  Private _pole34 As String
  Private _pole35 As String
  Private _pole36 As String
  Private _pole37 As String
  Private _pole38 As String
  Private _pole39 As String
  Private _pole40 As String
  Private _pole41 As String
  Private _pole42 As String
  Private _pole43 As String
  Private _pole44 As String
  Private _pole45 As String
  Private _pole46 As String
  Private _pole47 As String
  Private _pole48 As String
  Private _pole49 As String
  Private _pole50 As String
  Private _pole51 As String
  Private _pole52 As String
  Private _pole53 As String
  Private _pole54 As String
  Private _pole55 As String
  Private _pole56 As String
  Private _pole57 As String
  Private _pole58 As String
  Private _pole59 As String
  Private _pole60 As String
  Private _pole61 As String
  Private _pole62 As String
  Private _pole63 As String
  Private _pole64 As String
  Private _pole65 As String
  Private _pole66 As String
  Private _pole67 As String
  Private _pole68 As String
  Private _pole69 As String
  Private _pole70 As String
  Private _pole71 As String
  Private _pole72 As String
  Private _pole73 As String
  Private _pole74 As String
  Private _pole75 As String
  Private _pole76 As String
  Private _pole77 As String
  Private _pole78 As String
  Private _pole79 As String
  Private _pole80 As String
  Private _pole81 As String
  Private _pole82 As String
  Private _pole83 As String
  Private _pole84 As String
  Private _pole85 As String
  Private _pole86 As String
  Private _pole87 As String
  ''' <summary>
  ''' Backing fields for the 34 decimal properties. A Decimal field starts at 0D, so an unset
  ''' decimal reads 0 and cannot be told apart from one explicitly set to 0.
  ''' </summary>
  Private _poleD1 As Decimal
  Private _poleD2 As Decimal
  Private _poleD3 As Decimal
  Private _poleD4 As Decimal
  Private _poleD5 As Decimal
  Private _poleD6 As Decimal
  Private _poleD7 As Decimal
  Private _poleD8 As Decimal
  Private _poleD9 As Decimal
  Private _poleD10 As Decimal
  Private _poleD11 As Decimal
  Private _poleD12 As Decimal
  Private _poleD13 As Decimal
  Private _poleD14 As Decimal
  Private _poleD15 As Decimal
  Private _poleD16 As Decimal
  Private _poleD17 As Decimal
  Private _poleD18 As Decimal
  Private _poleD19 As Decimal
  Private _poleD20 As Decimal
  Private _poleD21 As Decimal
  Private _poleD22 As Decimal
  Private _poleD23 As Decimal
  Private _poleD24 As Decimal
  Private _poleD25 As Decimal
  Private _poleD26 As Decimal
  Private _poleD27 As Decimal
  Private _poleD28 As Decimal
  Private _poleD29 As Decimal
  Private _poleD30 As Decimal
  Private _poleD31 As Decimal
  Private _poleD32 As Decimal
  Private _poleD33 As Decimal
  Private _poleD34 As Decimal
  ''' <summary>
  ''' Backing field for PoleCisloPP. Like the decimals, it reads 0 until it is set or loaded.
  ''' </summary>
  Private _poleCisloPP As Integer

  ''' <summary>
  ''' Takes the general XPO Session type so the object can be built by XPO code that supplies a
  ''' Session. The base class needs the narrower UnitOfWorkEcoSun, so the constructor converts the
  ''' argument before passing it on.
  ''' </summary>
  Public Sub New(ByVal session As Session)
    ' CType is a checked conversion. Any Session that is not a UnitOfWorkEcoSun, or a type derived
    ' from it, throws InvalidCastException here, and no object is produced. A Nothing argument is
    ' passed on as Nothing.
    MyBase.New(CType(session, UnitOfWorkEcoSun))
  End Sub

  ''' <summary>
  ''' Pole1 follows the same pattern as every other property below, and it is also the value
  ''' LogString returns. Renaming or retyping Pole1 therefore also changes the log text. The
  ''' DXDisplayName resource key "Pole1" matches the property name. If the property is renamed
  ''' without renaming the resource entry, the caption falls back to the default text given as the
  ''' last argument.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole1", "Pole1")>
  Public Property Pole1 As String
    Get
      ' Returns the field as stored, with no conversion or default substitution. A record that was
      ' never given Pole1 returns Nothing.
      Return _pole1
    End Get
    Set(value As String)
      ' There is no direct assignment to _pole1. SetPropertyValue receives the field ByRef and
      ' writes it, so the getter sees the new value only because of this call. In XPO, the call
      ' returns without reporting a change when the new value equals the current one. Example:
      ' setting "A" on a field holding Nothing stores "A" and marks the object changed; setting
      ' "A" again leaves the object as it was.
      SetPropertyValue("Pole1", _pole1, value)
    End Set
  End Property
  ''' <summary>
  ''' Pole2 and every later property repeat this layout: attributes, a getter that returns the
  ''' field, and a setter that routes through SetPropertyValue. A new property added the same way
  ''' must keep all three names in step: the field, the name literal passed to SetPropertyValue, and
  ''' the DXDisplayName key.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole2", "Pole2")>
  Public Property Pole2 As String
    Get
      Return _pole2
    End Get
    Set(value As String)
      ' The literal "Pole2" must match the property name exactly, because XPO reports the change
      ' under that name. If a copied setter kept "Pole1" here, _pole2 would still be written, but
      ' bound views would be told that Pole1 changed.
      SetPropertyValue("Pole2", _pole2, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole3", "Pole3")>
  Public Property Pole3 As String
    Get
      Return _pole3
    End Get
    Set(value As String)
      SetPropertyValue("Pole3", _pole3, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole4", "Pole4")>
  Public Property Pole4 As String
    Get
      Return _pole4
    End Get
    Set(value As String)
      SetPropertyValue("Pole4", _pole4, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole5", "Pole5")>
  Public Property Pole5 As String
    Get
      Return _pole5
    End Get
    Set(value As String)
      SetPropertyValue("Pole5", _pole5, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole6", "Pole6")>
  Public Property Pole6 As String
    Get
      Return _pole6
    End Get
    Set(value As String)
      SetPropertyValue("Pole6", _pole6, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole7", "Pole7")>
  Public Property Pole7 As String
    Get
      Return _pole7
    End Get
    Set(value As String)
      SetPropertyValue("Pole7", _pole7, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole8", "Pole8")>
  Public Property Pole8 As String
    Get
      Return _pole8
    End Get
    Set(value As String)
      SetPropertyValue("Pole8", _pole8, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole9", "Pole9")>
  Public Property Pole9 As String
    Get
      Return _pole9
    End Get
    Set(value As String)
      SetPropertyValue("Pole9", _pole9, value)
    End Set
  End Property
  ''' <summary>
  ''' Numbered names are plain strings, not computed. "Pole10" here is a separate literal from
  ''' "Pole1", so a search for "Pole1" also finds Pole10 through Pole19 and Pole100-style names.
  ''' Match the whole name when editing.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole10", "Pole10")>
  Public Property Pole10 As String
    Get
      Return _pole10
    End Get
    Set(value As String)
      ' As with every text setter, a Nothing value is accepted and stored. No trimming, length
      ' check or empty-string conversion happens in this class.
      SetPropertyValue("Pole10", _pole10, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole11", "Pole11")>
  Public Property Pole11 As String
    Get
      Return _pole11
    End Get
    Set(value As String)
      SetPropertyValue("Pole11", _pole11, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole12", "Pole12")>
  Public Property Pole12 As String
    Get
      Return _pole12
    End Get
    Set(value As String)
      SetPropertyValue("Pole12", _pole12, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole13", "Pole13")>
  Public Property Pole13 As String
    Get
      Return _pole13
    End Get
    Set(value As String)
      SetPropertyValue("Pole13", _pole13, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole14", "Pole14")>
  Public Property Pole14 As String
    Get
      Return _pole14
    End Get
    Set(value As String)
      SetPropertyValue("Pole14", _pole14, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole15", "Pole15")>
  Public Property Pole15 As String
    Get
      Return _pole15
    End Get
    Set(value As String)
      SetPropertyValue("Pole15", _pole15, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole16", "Pole16")>
  Public Property Pole16 As String
    Get
      Return _pole16
    End Get
    Set(value As String)
      SetPropertyValue("Pole16", _pole16, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole17", "Pole17")>
  Public Property Pole17 As String
    Get
      Return _pole17
    End Get
    Set(value As String)
      SetPropertyValue("Pole17", _pole17, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole18", "Pole18")>
  Public Property Pole18 As String
    Get
      Return _pole18
    End Get
    Set(value As String)
      SetPropertyValue("Pole18", _pole18, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole19", "Pole19")>
  Public Property Pole19 As String
    Get
      Return _pole19
    End Get
    Set(value As String)
      SetPropertyValue("Pole19", _pole19, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole20", "Pole20")>
  Public Property Pole20 As String
    Get
      Return _pole20
    End Get
    Set(value As String)
      SetPropertyValue("Pole20", _pole20, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole21", "Pole21")>
  Public Property Pole21 As String
    Get
      Return _pole21
    End Get
    Set(value As String)
      SetPropertyValue("Pole21", _pole21, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole22", "Pole22")>
  Public Property Pole22 As String
    Get
      Return _pole22
    End Get
    Set(value As String)
      SetPropertyValue("Pole22", _pole22, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole23", "Pole23")>
  Public Property Pole23 As String
    Get
      Return _pole23
    End Get
    Set(value As String)
      SetPropertyValue("Pole23", _pole23, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole24", "Pole24")>
  Public Property Pole24 As String
    Get
      Return _pole24
    End Get
    Set(value As String)
      SetPropertyValue("Pole24", _pole24, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole25", "Pole25")>
  Public Property Pole25 As String
    Get
      Return _pole25
    End Get
    Set(value As String)
      SetPropertyValue("Pole25", _pole25, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole26", "Pole26")>
  Public Property Pole26 As String
    Get
      Return _pole26
    End Get
    Set(value As String)
      SetPropertyValue("Pole26", _pole26, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole27", "Pole27")>
  Public Property Pole27 As String
    Get
      Return _pole27
    End Get
    Set(value As String)
      SetPropertyValue("Pole27", _pole27, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole28", "Pole28")>
  Public Property Pole28 As String
    Get
      Return _pole28
    End Get
    Set(value As String)
      SetPropertyValue("Pole28", _pole28, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole29", "Pole29")>
  Public Property Pole29 As String
    Get
      Return _pole29
    End Get
    Set(value As String)
      SetPropertyValue("Pole29", _pole29, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole30", "Pole30")>
  Public Property Pole30 As String
    Get
      Return _pole30
    End Get
    Set(value As String)
      SetPropertyValue("Pole30", _pole30, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole31", "Pole31")>
  Public Property Pole31 As String
    Get
      Return _pole31
    End Get
    Set(value As String)
      SetPropertyValue("Pole31", _pole31, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole32", "Pole32")>
  Public Property Pole32 As String
    Get
      Return _pole32
    End Get
    Set(value As String)
      SetPropertyValue("Pole32", _pole32, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole33", "Pole33")>
  Public Property Pole33 As String
    Get
      Return _pole33
    End Get
    Set(value As String)
      SetPropertyValue("Pole33", _pole33, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole34", "Pole34")>
  Public Property Pole34 As String
    Get
      Return _pole34
    End Get
    Set(value As String)
      SetPropertyValue("Pole34", _pole34, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole35", "Pole35")>
  Public Property Pole35 As String
    Get
      Return _pole35
    End Get
    Set(value As String)
      SetPropertyValue("Pole35", _pole35, value)
    End Set
  End Property
  ''' <summary>
  ''' The text properties carry no validation or cross-field logic. Each one is independent, so
  ''' setting Pole36 has no effect on any other field of the record.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole36", "Pole36")>
  Public Property Pole36 As String
    Get
      Return _pole36
    End Get
    Set(value As String)
      SetPropertyValue("Pole36", _pole36, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole37", "Pole37")>
  Public Property Pole37 As String
    Get
      Return _pole37
    End Get
    Set(value As String)
      SetPropertyValue("Pole37", _pole37, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole38", "Pole38")>
  Public Property Pole38 As String
    Get
      Return _pole38
    End Get
    Set(value As String)
      SetPropertyValue("Pole38", _pole38, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole39", "Pole39")>
  Public Property Pole39 As String
    Get
      Return _pole39
    End Get
    Set(value As String)
      SetPropertyValue("Pole39", _pole39, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole40", "Pole40")>
  Public Property Pole40 As String
    Get
      Return _pole40
    End Get
    Set(value As String)
      SetPropertyValue("Pole40", _pole40, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole41", "Pole41")>
  Public Property Pole41 As String
    Get
      Return _pole41
    End Get
    Set(value As String)
      SetPropertyValue("Pole41", _pole41, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole42", "Pole42")>
  Public Property Pole42 As String
    Get
      Return _pole42
    End Get
    Set(value As String)
      SetPropertyValue("Pole42", _pole42, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole43", "Pole43")>
  Public Property Pole43 As String
    Get
      Return _pole43
    End Get
    Set(value As String)
      SetPropertyValue("Pole43", _pole43, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole44", "Pole44")>
  Public Property Pole44 As String
    Get
      Return _pole44
    End Get
    Set(value As String)
      SetPropertyValue("Pole44", _pole44, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole45", "Pole45")>
  Public Property Pole45 As String
    Get
      Return _pole45
    End Get
    Set(value As String)
      SetPropertyValue("Pole45", _pole45, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole46", "Pole46")>
  Public Property Pole46 As String
    Get
      Return _pole46
    End Get
    Set(value As String)
      SetPropertyValue("Pole46", _pole46, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole47", "Pole47")>
  Public Property Pole47 As String
    Get
      Return _pole47
    End Get
    Set(value As String)
      SetPropertyValue("Pole47", _pole47, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole48", "Pole48")>
  Public Property Pole48 As String
    Get
      Return _pole48
    End Get
    Set(value As String)
      SetPropertyValue("Pole48", _pole48, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole49", "Pole49")>
  Public Property Pole49 As String
    Get
      Return _pole49
    End Get
    Set(value As String)
      SetPropertyValue("Pole49", _pole49, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole50", "Pole50")>
  Public Property Pole50 As String
    Get
      Return _pole50
    End Get
    Set(value As String)
      SetPropertyValue("Pole50", _pole50, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole51", "Pole51")>
  Public Property Pole51 As String
    Get
      Return _pole51
    End Get
    Set(value As String)
      SetPropertyValue("Pole51", _pole51, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole52", "Pole52")>
  Public Property Pole52 As String
    Get
      Return _pole52
    End Get
    Set(value As String)
      SetPropertyValue("Pole52", _pole52, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole53", "Pole53")>
  Public Property Pole53 As String
    Get
      Return _pole53
    End Get
    Set(value As String)
      SetPropertyValue("Pole53", _pole53, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole54", "Pole54")>
  Public Property Pole54 As String
    Get
      Return _pole54
    End Get
    Set(value As String)
      SetPropertyValue("Pole54", _pole54, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole55", "Pole55")>
  Public Property Pole55 As String
    Get
      Return _pole55
    End Get
    Set(value As String)
      SetPropertyValue("Pole55", _pole55, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole56", "Pole56")>
  Public Property Pole56 As String
    Get
      Return _pole56
    End Get
    Set(value As String)
      SetPropertyValue("Pole56", _pole56, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole57", "Pole57")>
  Public Property Pole57 As String
    Get
      Return _pole57
    End Get
    Set(value As String)
      SetPropertyValue("Pole57", _pole57, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole58", "Pole58")>
  Public Property Pole58 As String
    Get
      Return _pole58
    End Get
    Set(value As String)
      SetPropertyValue("Pole58", _pole58, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole59", "Pole59")>
  Public Property Pole59 As String
    Get
      Return _pole59
    End Get
    Set(value As String)
      SetPropertyValue("Pole59", _pole59, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole60", "Pole60")>
  Public Property Pole60 As String
    Get
      Return _pole60
    End Get
    Set(value As String)
      SetPropertyValue("Pole60", _pole60, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole61", "Pole61")>
  Public Property Pole61 As String
    Get
      Return _pole61
    End Get
    Set(value As String)
      ' Each setter touches only its own field and the session's change tracking. Several
      ' properties can be assigned in any order before saving, and the final stored values do not
      ' depend on that order.
      SetPropertyValue("Pole61", _pole61, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole62", "Pole62")>
  Public Property Pole62 As String
    Get
      Return _pole62
    End Get
    Set(value As String)
      SetPropertyValue("Pole62", _pole62, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole63", "Pole63")>
  Public Property Pole63 As String
    Get
      Return _pole63
    End Get
    Set(value As String)
      SetPropertyValue("Pole63", _pole63, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole64", "Pole64")>
  Public Property Pole64 As String
    Get
      Return _pole64
    End Get
    Set(value As String)
      SetPropertyValue("Pole64", _pole64, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole65", "Pole65")>
  Public Property Pole65 As String
    Get
      Return _pole65
    End Get
    Set(value As String)
      SetPropertyValue("Pole65", _pole65, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole66", "Pole66")>
  Public Property Pole66 As String
    Get
      Return _pole66
    End Get
    Set(value As String)
      SetPropertyValue("Pole66", _pole66, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole67", "Pole67")>
  Public Property Pole67 As String
    Get
      Return _pole67
    End Get
    Set(value As String)
      SetPropertyValue("Pole67", _pole67, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole68", "Pole68")>
  Public Property Pole68 As String
    Get
      Return _pole68
    End Get
    Set(value As String)
      SetPropertyValue("Pole68", _pole68, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole69", "Pole69")>
  Public Property Pole69 As String
    Get
      Return _pole69
    End Get
    Set(value As String)
      SetPropertyValue("Pole69", _pole69, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole70", "Pole70")>
  Public Property Pole70 As String
    Get
      Return _pole70
    End Get
    Set(value As String)
      SetPropertyValue("Pole70", _pole70, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole71", "Pole71")>
  Public Property Pole71 As String
    Get
      Return _pole71
    End Get
    Set(value As String)
      SetPropertyValue("Pole71", _pole71, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole72", "Pole72")>
  Public Property Pole72 As String
    Get
      Return _pole72
    End Get
    Set(value As String)
      SetPropertyValue("Pole72", _pole72, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole73", "Pole73")>
  Public Property Pole73 As String
    Get
      Return _pole73
    End Get
    Set(value As String)
      SetPropertyValue("Pole73", _pole73, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole74", "Pole74")>
  Public Property Pole74 As String
    Get
      Return _pole74
    End Get
    Set(value As String)
      SetPropertyValue("Pole74", _pole74, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole75", "Pole75")>
  Public Property Pole75 As String
    Get
      Return _pole75
    End Get
    Set(value As String)
      SetPropertyValue("Pole75", _pole75, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole76", "Pole76")>
  Public Property Pole76 As String
    Get
      Return _pole76
    End Get
    Set(value As String)
      SetPropertyValue("Pole76", _pole76, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole77", "Pole77")>
  Public Property Pole77 As String
    Get
      Return _pole77
    End Get
    Set(value As String)
      SetPropertyValue("Pole77", _pole77, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole78", "Pole78")>
  Public Property Pole78 As String
    Get
      Return _pole78
    End Get
    Set(value As String)
      SetPropertyValue("Pole78", _pole78, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole79", "Pole79")>
  Public Property Pole79 As String
    Get
      Return _pole79
    End Get
    Set(value As String)
      SetPropertyValue("Pole79", _pole79, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole80", "Pole80")>
  Public Property Pole80 As String
    Get
      Return _pole80
    End Get
    Set(value As String)
      SetPropertyValue("Pole80", _pole80, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole81", "Pole81")>
  Public Property Pole81 As String
    Get
      Return _pole81
    End Get
    Set(value As String)
      SetPropertyValue("Pole81", _pole81, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole82", "Pole82")>
  Public Property Pole82 As String
    Get
      Return _pole82
    End Get
    Set(value As String)
      SetPropertyValue("Pole82", _pole82, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole83", "Pole83")>
  Public Property Pole83 As String
    Get
      Return _pole83
    End Get
    Set(value As String)
      SetPropertyValue("Pole83", _pole83, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole84", "Pole84")>
  Public Property Pole84 As String
    Get
      Return _pole84
    End Get
    Set(value As String)
      SetPropertyValue("Pole84", _pole84, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole85", "Pole85")>
  Public Property Pole85 As String
    Get
      Return _pole85
    End Get
    Set(value As String)
      SetPropertyValue("Pole85", _pole85, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole86", "Pole86")>
  Public Property Pole86 As String
    Get
      Return _pole86
    End Get
    Set(value As String)
      SetPropertyValue("Pole86", _pole86, value)
    End Set
  End Property
  ''' <summary>
  ''' Pole87 is the only property with a Size attribute. XPO maps it to a 20-character column, while
  ''' the other 86 text properties keep XPO's default string length. A value that fits Pole1 through
  ''' Pole86 can therefore be too long for Pole87, for example a 25-character code.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "Pole87", "Pole87")>
  <Size(20)>
  Public Property Pole87 As String
    Get
      ' Same plain read as the other text getters. The Size attribute affects only the database
      ' column, not what this getter returns.
      Return _pole87
    End Get
    Set(value As String)
      ' SetPropertyValue does not enforce the 20-character size on assignment. Any length is
      ' stored in the field, and the column size takes effect only when XPO writes to the
      ' database.
      SetPropertyValue("Pole87", _pole87, value)
    End Set
  End Property
  ''' <summary>
  ''' First of the 34 decimal properties. They share the text properties' layout but use the Decimal
  ''' type, which holds base-10 fractions exactly.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD1", "PoleD1")>
  Public Property PoleD1 As Decimal
    Get
      ' Returns 0 on a record where PoleD1 was never set, not Nothing, because Decimal is a value
      ' type.
      Return _poleD1
    End Get
    Set(value As Decimal)
      ' The Decimal overload of SetPropertyValue writes _poleD1 by reference, just as the text
      ' setters do. Example: assigning 12.5 to a fresh object changes _poleD1 from 0 to 12.5 and
      ' marks the object changed. Assigning 12.5 again reports no change.
      SetPropertyValue("PoleD1", _poleD1, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD2", "PoleD2")>
  Public Property PoleD2 As Decimal
    Get
      Return _poleD2
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD2", _poleD2, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD3", "PoleD3")>
  Public Property PoleD3 As Decimal
    Get
      Return _poleD3
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD3", _poleD3, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD4", "PoleD4")>
  Public Property PoleD4 As Decimal
    Get
      Return _poleD4
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD4", _poleD4, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD5", "PoleD5")>
  Public Property PoleD5 As Decimal
    Get
      Return _poleD5
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD5", _poleD5, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD6", "PoleD6")>
  Public Property PoleD6 As Decimal
    Get
      Return _poleD6
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD6", _poleD6, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD7", "PoleD7")>
  Public Property PoleD7 As Decimal
    Get
      Return _poleD7
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD7", _poleD7, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD8", "PoleD8")>
  Public Property PoleD8 As Decimal
    Get
      Return _poleD8
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD8", _poleD8, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD9", "PoleD9")>
  Public Property PoleD9 As Decimal
    Get
      Return _poleD9
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD9", _poleD9, value)
    End Set
  End Property
  ''' <summary>
  ''' From PoleD10 onward the same prefix problem applies: "PoleD1" is a prefix of "PoleD10" through
  ''' "PoleD19". Searches and replacements on these literals must match whole names.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD10", "PoleD10")>
  Public Property PoleD10 As Decimal
    Get
      Return _poleD10
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD10", _poleD10, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD11", "PoleD11")>
  Public Property PoleD11 As Decimal
    Get
      Return _poleD11
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD11", _poleD11, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD12", "PoleD12")>
  Public Property PoleD12 As Decimal
    Get
      Return _poleD12
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD12", _poleD12, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD13", "PoleD13")>
  Public Property PoleD13 As Decimal
    Get
      Return _poleD13
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD13", _poleD13, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD14", "PoleD14")>
  Public Property PoleD14 As Decimal
    Get
      Return _poleD14
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD14", _poleD14, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD15", "PoleD15")>
  Public Property PoleD15 As Decimal
    Get
      Return _poleD15
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD15", _poleD15, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD16", "PoleD16")>
  Public Property PoleD16 As Decimal
    Get
      Return _poleD16
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD16", _poleD16, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD17", "PoleD17")>
  Public Property PoleD17 As Decimal
    Get
      Return _poleD17
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD17", _poleD17, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD18", "PoleD18")>
  Public Property PoleD18 As Decimal
    Get
      Return _poleD18
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD18", _poleD18, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD19", "PoleD19")>
  Public Property PoleD19 As Decimal
    Get
      Return _poleD19
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD19", _poleD19, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD20", "PoleD20")>
  Public Property PoleD20 As Decimal
    Get
      Return _poleD20
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD20", _poleD20, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD21", "PoleD21")>
  Public Property PoleD21 As Decimal
    Get
      Return _poleD21
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD21", _poleD21, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD22", "PoleD22")>
  Public Property PoleD22 As Decimal
    Get
      Return _poleD22
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD22", _poleD22, value)
    End Set
  End Property
  ''' <summary>
  ''' The decimal setters accept negative values and 0 without any check. Any range rule has to be
  ''' applied by the caller.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD23", "PoleD23")>
  Public Property PoleD23 As Decimal
    Get
      Return _poleD23
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD23", _poleD23, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD24", "PoleD24")>
  Public Property PoleD24 As Decimal
    Get
      Return _poleD24
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD24", _poleD24, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD25", "PoleD25")>
  Public Property PoleD25 As Decimal
    Get
      Return _poleD25
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD25", _poleD25, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD26", "PoleD26")>
  Public Property PoleD26 As Decimal
    Get
      Return _poleD26
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD26", _poleD26, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD27", "PoleD27")>
  Public Property PoleD27 As Decimal
    Get
      Return _poleD27
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD27", _poleD27, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD28", "PoleD28")>
  Public Property PoleD28 As Decimal
    Get
      Return _poleD28
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD28", _poleD28, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD29", "PoleD29")>
  Public Property PoleD29 As Decimal
    Get
      Return _poleD29
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD29", _poleD29, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD30", "PoleD30")>
  Public Property PoleD30 As Decimal
    Get
      Return _poleD30
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD30", _poleD30, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD31", "PoleD31")>
  Public Property PoleD31 As Decimal
    Get
      Return _poleD31
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD31", _poleD31, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD32", "PoleD32")>
  Public Property PoleD32 As Decimal
    Get
      Return _poleD32
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD32", _poleD32, value)
    End Set
  End Property
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD33", "PoleD33")>
  Public Property PoleD33 As Decimal
    Get
      Return _poleD33
    End Get
    Set(value As Decimal)
      SetPropertyValue("PoleD33", _poleD33, value)
    End Set
  End Property
  ''' <summary>
  ''' PoleD34 is the last decimal property. Adding PoleD35 means adding a field after _poleD34, a
  ''' property with matching literals, and a resource entry, or else accepting the default caption.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleD34", "PoleD34")>
  Public Property PoleD34 As Decimal
    Get
      Return _poleD34
    End Get
    Set(value As Decimal)
      ' Name literal and field agree on 34 here. Keep them paired if properties are renumbered.
      SetPropertyValue("PoleD34", _poleD34, value)
    End Set
  End Property


  ''' <summary>
  ''' The only integer property. It follows the same layout and is also shown in the grid.
  ''' </summary>
  <ShowInGrid(InGrid.Ano)>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "PoleCisloPP", "PoleCisloPP")>
  Public Property PoleCisloPP As Integer
    Get
      ' Returns 0 until PoleCisloPP is set or loaded.
      Return _poleCisloPP
    End Get
    Set(value As Integer)
      ' Uses the Integer overload of SetPropertyValue. Assigning the current value, for example 0
      ' on a fresh object, reports no change.
      SetPropertyValue("PoleCisloPP", _poleCisloPP, value)
    End Set
  End Property

  ''' <summary>
  ''' LogString overrides the base class's ReadOnly member and has no setter. Unlike every property
  ''' above, it carries no ShowInGrid attribute.
  ''' </summary>
  <DXDisplayName(GetType(tTlacak), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString() As String
    Get
      ' Reads through the Pole1 property rather than _pole1. Both give the same value because the
      ' getter returns the field unchanged. The log text is Nothing on a record whose Pole1 was
      ' never set, and it uses none of the other 121 values.
      Return Pole1
    End Get
  End Property
End Class
