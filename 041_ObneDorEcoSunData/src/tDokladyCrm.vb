' Defines an abstract XPO base class for CRM documents, marked as transactional. It carries the
' organization, movement type, invoice and order numbers, five dates, a total, a payment type and
' a case. It also owns a set of attachments exposed through a computed Priloha flag. The upper
' text is kept twice: as rich text in TextPolozky, and as a delayed-load TextPolozkyText that the
' TextPolozky setter refreshes through SetRtfText. Concrete document kinds derive from it and
' share its table.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunCRM)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Transakcny)>
<NazovTabulky("Doklad CRM", "Doklady CRM")>
Public MustInherit Class tDokladyCrm
  Inherits XpoEcoSun

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Always returns an empty string, so log entries for these documents get no identifying text
  ''' from this class.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  Dim _organizacia As tOrganizacia

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Organizacia", "Organizácia")>
  Public Property Organizacia() As tOrganizacia
    Get
      Return _organizacia
    End Get

    Set(ByVal Value As tOrganizacia)
      SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, Value)
    End Set
  End Property

  ''' <summary>
  ''' Attachments are aggregated, so they are saved and deleted with the document. The association
  ''' name has to match the one on tPriloha2.
  ''' </summary>
  <Aggregated>
  <Association("DokladCrm-Prilohy", GetType(tPriloha2))>
  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Pro_tDokladyCrm_Prilohy_Prilohy_Caption", "Prilohy")>
  Public ReadOnly Property Prilohy As XPCollectionSun
    Get
      Return DirectCast(GetCollection("Prilohy"), XPCollectionSun)
    End Get
  End Property

  ''' <summary>
  ''' Evaluates the "Prilohy.Count&gt;0" alias: a document with no attachments gives False, and one
  ''' with any attachment gives True. Convert.ToBoolean turns the evaluated object into the Boolean
  ''' returned.
  ''' </summary>
  <PersistentAlias("Prilohy.Count>0")>
  <ShowInGrid()>
  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Priloha", "Príloha")>
  <GroupField("Doplnkové polia")>
  Public ReadOnly Property Priloha As Boolean
    Get
      Return Convert.ToBoolean(EvaluateAlias("Priloha"))
    End Get
  End Property

  Dim _tpoh As TypDokladuCrm

  ''' <summary>
  ''' Indexed because documents are filtered by movement type, and it is grouped under Kategorizácia
  ''' in the editor.
  ''' </summary>
  <Indexed>
  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Pro_tDokladyCrm_Tpoh_TypPohybu_Caption", "Typ pohybu")>
  <GroupField("Kategorizácia")>
  Public Property Tpoh() As TypDokladuCrm
    Get
      Return _tpoh
    End Get

    Set(ByVal Value As TypDokladuCrm)
      SetPropertyValue(Of TypDokladuCrm)("Tpoh", _tpoh, Value)
    End Set
  End Property

  Dim _cisloFa As String

  ''' <summary>
  ''' Invoice number and order number are both indexed for lookups. Only CisloFa is placed in the
  ''' Čísla group.
  ''' </summary>
  <ShowInGrid(InGrid.Hider)>
  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "CisloFa", "Číslo FA")>
  <Indexed>
  <GroupField("Čísla")>
  Public Property CisloFa() As String
    Get
      Return _cisloFa
    End Get

    Set(ByVal Value As String)
      SetPropertyValue(Of String)("CisloFa", _cisloFa, Value)
    End Set
  End Property

  Dim _cisloOBJ As String

  <ShowInGrid(InGrid.Hider)>
  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "CisloOBJ", "Číslo OBJ")>
  <Indexed>
  Public Property CisloOBJ() As String
    Get
      Return _cisloOBJ
    End Get

    Set(ByVal Value As String)
      SetPropertyValue(Of String)("CisloOBJ", _cisloOBJ, Value)
    End Set
  End Property

  ''' <summary>
  ''' These dates are non-nullable DateTime fields, so one that was never set holds
  ''' DateTime.MinValue in memory rather than Nothing.
  ''' </summary>
  Dim _datumVyst As System.DateTime

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Pro_tDokladyCrm_DatumVyst_DatumVyst_Caption", "Dátum vyst.")>
  Public Property DatumVyst() As System.DateTime
    Get
      Return _datumVyst
    End Get

    Set(ByVal Value As System.DateTime)
      SetPropertyValue(Of System.DateTime)("DatumVyst", _datumVyst, Value)
    End Set
  End Property

  Dim _datumSplatnosti As System.DateTime

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti")>
  Public Property DatumSplatnosti() As System.DateTime
    Get
      Return _datumSplatnosti
    End Get

    Set(ByVal Value As System.DateTime)
      SetPropertyValue(Of System.DateTime)("DatumSplatnosti", _datumSplatnosti, Value)
    End Set
  End Property


  Dim _DatumUhr As System.DateTime

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "DatumUhr", "Dátum úhrady")>
  Public Property DatumUhr() As System.DateTime
    Get
      Return _DatumUhr
    End Get

    Set(ByVal Value As System.DateTime)
      SetPropertyValue(Of System.DateTime)("DatumUhr", _DatumUhr, Value)
    End Set
  End Property

  Dim _DatumDodania As System.DateTime

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "DatumDodania", "Dátum dodania")>
  Public Property DatumDodania() As System.DateTime
    Get
      Return _DatumDodania
    End Get

    Set(ByVal Value As System.DateTime)
      SetPropertyValue(Of System.DateTime)("DatumDodania", _DatumDodania, Value)
    End Set
  End Property

  Dim _DatumObj As System.DateTime

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "DatumObj", "Dátum obj.")>
  Public Property DatumObj() As System.DateTime
    Get
      Return _DatumObj
    End Get

    Set(ByVal Value As System.DateTime)
      SetPropertyValue(Of System.DateTime)("DatumObj", _DatumObj, Value)
    End Set
  End Property

  Dim _Celkom As Decimal

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Celkom", "Celkom")>
  Public Property Celkom() As Decimal
    Get
      Return _Celkom
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("Celkom", _Celkom, Value)
    End Set
  End Property

  ''' <summary>
  ''' Reference to a code-list entry. A tTypUhradyCrm needs a non-empty, unique Id to pass its own
  ''' validation.
  ''' </summary>
  Dim _TypUhrady As tTypUhradyCrm

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "TypUhrady", "Typ úhrady")>
  Public Property TypUhrady() As tTypUhradyCrm
    Get
      Return _TypUhrady
    End Get

    Set(ByVal Value As tTypUhradyCrm)
      SetPropertyValue(Of tTypUhradyCrm)("TypUhrady", _TypUhrady, Value)
    End Set
  End Property

  Dim _Pripad As tPripad

  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Pripad", "Prípad")>
  Public Property Pripad() As tPripad
    Get
      Return _Pripad
    End Get

    Set(ByVal Value As tPripad)
      SetPropertyValue(Of tPripad)("Pripad", _Pripad, Value)
    End Set
  End Property

  Private _TextPolozky As String

  ''' <summary>
  ''' Size(-1) makes the column unlimited in length, which rich text needs, since it easily exceeds
  ''' a default string size.
  ''' </summary>
  <Size(-1)>
  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "TextPolozky", "Text vrchný")>
  <RtfObsah()>
  Public Property TextPolozky() As String
    Get
      Return _TextPolozky
    End Get

    Set(ByVal Value As String)
      SetPropertyValue(Of String)("TextPolozky", _TextPolozky, Value)
      ' Runs after the RTF value is stored and hands the same value to SetRtfText with the name of
      ' the delayed text property, so setting TextPolozky also refreshes TextPolozkyText. Setting
      ' TextPolozkyText directly does not change TextPolozky.
      SetRtfText("TextPolozkyText", Value)
    End Set
  End Property

  ''' <summary>
  ''' Delayed means the value is read from the database only when first accessed, held in the
  ''' XPDelayedProperty field named in the attribute. That name must stay in step with the field
  ''' below. Convert.ToString returns an empty string when nothing is loaded.
  ''' </summary>
  <Delayed("TextPolozkyDataText")>
  <Size(-1)>
  <DXDisplayName(GetType(tDokladyCrm), "EcoSunDataRes", "Pro_tDokladyCrm_TextPolozkyText_TextVrchnyText_Caption", "Text vrchný text")>
  Public Property TextPolozkyText() As String
    Get
      Return Convert.ToString(TextPolozkyDataText.Value)
    End Get

    Set(value As String)
      TextPolozkyDataText.Value = value
    End Set
  End Property

  ''' <summary>
  ''' Must be created here and keep this exact name, because the Delayed attribute above finds it by
  ''' name.
  ''' </summary>
  Dim TextPolozkyDataText As New XPDelayedProperty

End Class
