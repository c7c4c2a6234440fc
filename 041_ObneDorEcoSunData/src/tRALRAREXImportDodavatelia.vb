' Holds one supplier record in memory: its identifiers, tax numbers, contact details and a note.
' The class is marked NonPersistent and inherits XPLiteObject, so XPO maps no table for it, and it
' has no OID or optimistic-lock field of its own. Either constructor binds the object to a
' session. Every setter stores its value through SetPropertyValue, which raises change
' notification. Size attributes declare a maximum length for each text, but the setters neither
' check nor trim the value, so a longer string stays in memory unchanged.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<NonPersistent>
Public Class tRALRAREXImportDodavatelia
  Inherits XPLiteObject

  Public Sub New(ByVal lSession As Session)
    MyBase.New(lSession)
  End Sub

  ''' <summary>
  ''' This overload accepts the project's unit-of-work type directly. Its body makes the same base
  ''' call as the Session overload.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Typed Object, so the key can hold a value of any type. It is Nothing until assigned, and it is
  ''' the only property in this class without a ShowInGrid attribute.
  ''' </summary>
  Private _id As Object
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Id", "Id")>
  Public Property Id As Object
    Get
      Return _id
    End Get
    Set(ByVal value As Object)
      SetPropertyValue(Of Object)(NameOf(Id), _id, value)
    End Set
  End Property

  Private _idDodavatela As String
  ''' <summary>
  ''' Declares 15 characters. The identifier is kept as a string, so leading zeros are preserved.
  ''' </summary>
  <Size(15)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "IdDodavatela", "Id dodávateľa")>
  Public Property IdDodavatela As String
    Get
      Return _idDodavatela
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(IdDodavatela), _idDodavatela, value)
    End Set
  End Property

  Private _iCO As String
  ''' <summary>
  ''' IČO declares 12 characters and DIČ below declares 16. Both are stored exactly as assigned,
  ''' with no spaces or separators removed.
  ''' </summary>
  <Size(12)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "ICO", "IČO")>
  Public Property ICO As String
    Get
      Return _iCO
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(ICO), _iCO, value)
    End Set
  End Property

  Private _DIC As String
  <Size(16)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "DIC", "DIČ")>
  Public Property DIC As String
    Get
      Return _DIC
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(DIC), _DIC, value)
    End Set
  End Property

  ''' <summary>
  ''' FyzickaOsoba and FyzickaOsobaINT share one caption and hold the same flag in two forms.
  ''' Neither setter updates the other, so code that reads one of them must have filled that same
  ''' one.
  ''' </summary>
  Private _FyzickaOsoba As Boolean
  ''' <summary>
  ''' Uses InGrid.Default, while every other visible property in this class uses InGrid.Show.
  ''' </summary>
  <ShowInGrid(InGrid.Default)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "FyzickaOsoba", "Je fyzická osoba")>
  Public Property FyzickaOsoba As Boolean
    Get
      Return _FyzickaOsoba
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue(Of Boolean)(NameOf(FyzickaOsoba), _FyzickaOsoba, value)
    End Set
  End Property

  ''' <summary>
  ''' The Integer form of the flag. Nothing here limits it to 0 or 1, so any whole number is
  ''' accepted.
  ''' </summary>
  Private _FyzickaOsobaINT As Integer
  <ShowInGrid(InGrid.Default)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "FyzickaOsobaINT", "Je fyzická osoba")>
  Public Property FyzickaOsobaINT As Integer
    Get
      Return _FyzickaOsobaINT
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(FyzickaOsobaINT), _FyzickaOsobaINT, value)
    End Set
  End Property

  Private _Nazov As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Nazov", "Názov")>
  Public Property Nazov As String
    Get
      Return _Nazov
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Nazov), _Nazov, value)
    End Set
  End Property

  Private _Ulica As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Ulica", "Ulica")>
  Public Property Ulica As String
    Get
      Return _Ulica
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Ulica), _Ulica, value)
    End Set
  End Property

  Private _Mesto As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Mesto", "Mesto")>
  Public Property Mesto As String
    Get
      Return _Mesto
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Mesto), _Mesto, value)
    End Set
  End Property

  Private _PSC As String
  ''' <summary>
  ''' Declares five characters, so a code written with an inner space already exceeds the declared
  ''' length.
  ''' </summary>
  <Size(5)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "PSC", "PSČ")>
  Public Property PSC As String
    Get
      Return _PSC
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(PSC), _PSC, value)
    End Set
  End Property

  Private _Stat As String
  <Size(30)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Stat", "Štát")>
  Public Property Stat As String
    Get
      Return _Stat
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Stat), _Stat, value)
    End Set
  End Property

  Private _Telefon As String
  ''' <summary>
  ''' Telefon, Fax and Mobil each declare 40 characters.
  ''' </summary>
  <Size(40)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Telefon", "Telefón")>
  Public Property Telefon As String
    Get
      Return _Telefon
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Telefon), _Telefon, value)
    End Set
  End Property

  Private _Fax As String
  <Size(40)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Fax", "Fax")>
  Public Property Fax As String
    Get
      Return _Fax
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Fax), _Fax, value)
    End Set
  End Property

  Private _Mobil As String
  <Size(40)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Mobil", "Mobil")>
  Public Property Mobil As String
    Get
      Return _Mobil
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Mobil), _Mobil, value)
    End Set
  End Property

  Private _Mail As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Mail", "Mail")>
  Public Property Mail As String
    Get
      Return _Mail
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Mail), _Mail, value)
    End Set
  End Property

  Private _Web As String
  ''' <summary>
  ''' At 255 characters, this is the longest bounded text in the class.
  ''' </summary>
  <Size(255)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Web", "Web stránka")>
  Public Property Web As String
    Get
      Return _Web
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Web), _Web, value)
    End Set
  End Property

  Private _Cinnosti As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Cinnosti", "Druh činnosti")>
  Public Property Cinnosti As String
    Get
      Return _Cinnosti
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Cinnosti), _Cinnosti, value)
    End Set
  End Property

  Private _ICDPH As String
  ''' <summary>
  ''' The caption is looked up under a long literal key, while the other properties in this class
  ''' use their plain names as keys.
  ''' </summary>
  <Size(18)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Pro_tRALRAREXImportDodavatelia_ICDPH_ICDPH_Caption", "IČ DPH")>
  Public Property ICDPH As String
    Get
      Return _ICDPH
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(ICDPH), _ICDPH, value)
    End Set
  End Property

  Private _Poznamka As String
  ''' <summary>
  ''' Declared unlimited, so the note has no length bound.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDodavatelia), "EcoSunDataRes", "Poznamka", "Poznámka")>
  Public Property Poznamka As String
    Get
      Return _Poznamka
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Poznamka), _Poznamka, value)
    End Set
  End Property

End Class
