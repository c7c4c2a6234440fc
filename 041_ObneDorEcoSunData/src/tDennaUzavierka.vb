' Defines the stored daily-closing record as a DevExpress XPO object built on XpoEcoSunRocna and
' tagged for the EcoSunWin application type. It holds the DKP value, the date and business day,
' the closing number, two groups of totals, a mode and an optional link to a tDokladVE document.
' Every setter goes through SetPropertyValue, so the session sees each change. Attachments belong
' to the closing, while receipts and cash-drawer entries are only associated with it. When
' references are cleared, ClearReferences first detaches those receipts and drawer entries and
' turns off their reference checking, then lets the base logic run.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunWin)>
<NazovTabulky("Denná uzávierka", "Denné uzávierky")>
Public Class tDennaUzavierka
  Inherits XpoEcoSunRocna

  ''' <summary>
  ''' Mode of the closing. Description gives the display text. Normalny and NeuzatvoreneBlocky take
  ''' 0 and 1 implicitly, and OpravaBlokov is pinned to 2. Because the number is what a stored row
  ''' holds, inserting or reordering members would change the meaning of rows already saved.
  ''' Browsable(False) keeps OpravaBlokov out of lists built from browsable members.
  ''' </summary>
  Public Enum eRezim
    <System.ComponentModel.Description("Normálny")> Normalny

    <System.ComponentModel.Description("Neuzatvorené bločky")> NeuzatvoreneBlocky
    ' s18c: the other version's repair run of 002's ShopUzavierkaDenna (its closed receipts are taken again); hidden, next free value
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.Description("Oprava bločkov")> OpravaBlokov = 2
  End Enum
  ''' <summary>
  ''' Group labels used by GroupField on the totals below. Both share the text before the pipe and
  ''' differ only after it, which keeps the printer totals and the data totals apart.
  ''' </summary>
  Public Const STR_SUMY_EFOX As String = "Sumár|Fiškálna tlačiareň"
  Public Const STR_SUMY_DATA As String = "Sumár|Dáta"

  ''' <summary>
  ''' Form types kept per class rather than per record. NonPersistent keeps them out of the table,
  ''' and nothing in this class assigns them.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As System.Type
  <NonPersistent>
  Public Shared GridForm As System.Type

  ''' <summary>
  ''' Each instance must be created inside a UnitOfWorkEcoSun so it can load, track and save its
  ''' values.
  ''' </summary>
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Dim _dKP As String

  ''' <summary>
  ''' Indexed so that queries filtering or sorting closings by this column can use a database index.
  ''' </summary>
  <Indexed>
  <ShowInGrid(InGrid.Hider)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DKP", "DKP")>
  Public Property DKP() As String
    Get
      Return _dKP
    End Get

    Set(ByVal Value As String)
      ' The string must match the property name exactly, because it is the name the change
      ' notification and tracking report. Renaming the property without this literal would break
      ' both.
      SetPropertyValue(Of String)("DKP", _dKP, Value)
    End Set
  End Property

  ''' <summary>
  ''' Indexed like DKP. Datum and DKP are the two indexed columns for finding a closing.
  ''' </summary>
  <Indexed>
  <ShowInGrid(InGrid.Hider)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Datum", "Dátum")>
  Public Property Datum() As System.DateTime
    Get
      Return _Datum
    End Get

    Set(ByVal Value As System.DateTime)
      SetPropertyValue(Of System.DateTime)("Datum", _Datum, Value)
    End Set
  End Property

  Dim _Datum As System.DateTime

  <ShowInGrid(InGrid.Hider)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DatumObchodnyDen", "Obchodný deň")>
  Public Property DatumObchodnyDen() As System.DateTime
    Get
      Return _datumObchodnyDen
    End Get

    Set(ByVal Value As System.DateTime)
      SetPropertyValue(Of System.DateTime)("DatumObchodnyDen", _datumObchodnyDen, Value)
    End Set
  End Property

  Dim _datumObchodnyDen As System.DateTime

  <ShowInGrid(InGrid.Hider)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "CisloUzavierky", "Číslo uzávierky")>
  Public Property CisloUzavierky() As Integer
    Get
      Return _CisloUzavierky
    End Get

    Set(ByVal Value As Integer)
      SetPropertyValue(Of Integer)("CisloUzavierky", _CisloUzavierky, Value)
    End Set
  End Property

  Dim _CisloUzavierky As Integer

  ''' <summary>
  ''' The alias "Prilohy.Count&gt;0" can also be used in criteria and sorting. The getter evaluates
  ''' it and Convert.ToBoolean turns the result into a Boolean, so a closing with zero attachments
  ''' gives False and one with three gives True.
  ''' </summary>
  <PersistentAlias("Prilohy.Count>0")>
  <ShowInGrid()>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Priloha", "Má prílohy")>
  Public ReadOnly Property Priloha As Boolean
    Get
      Return Convert.ToBoolean(EvaluateAlias("Priloha"))
    End Get
  End Property

  ''' <summary>
  ''' Aggregated makes the attachments part of the closing, so they are saved and deleted with it.
  ''' The association name must match the one declared on the tPrilohaRocna side.
  ''' </summary>
  <Aggregated>
  <Association("DennaUzavierka-Prilohy", GetType(tPrilohaRocna))>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Prilohy", "Prílohy")>
  Public ReadOnly Property Prilohy As XPCollectionSun
    Get
      Return DirectCast(GetCollection("Prilohy"), XPCollectionSun)
    End Get
  End Property

  ''' <summary>
  ''' Not aggregated, so receipts outlive the closing. Their link back to it is what ClearReferences
  ''' removes.
  ''' </summary>
  <Association("DennaUzavierka-Paragony", GetType(tParagon))>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Paragony", "Bločky")>
  Public ReadOnly Property Paragony As XPCollectionSun
    Get
      Return DirectCast(GetCollection("Paragony"), XPCollectionSun)
    End Get
  End Property

  <Association("DennaUzavierka-Zasuvka", GetType(tZasuvka))>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "ZasuvkaZapisy", "Zápisy v peňažnej zásuvke")>
  Public ReadOnly Property ZasuvkaZapisy As XPCollectionSun
    Get
      Return DirectCast(GetCollection("ZasuvkaZapisy"), XPCollectionSun)
    End Get
  End Property

  ''' <summary>
  ''' Celkom, Vklady, Vybery and PocetBlockov form the printer group. They are plain stored values,
  ''' and nothing here computes them from the associated receipts.
  ''' </summary>
  <GroupField(STR_SUMY_EFOX)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Celkom", "Celkom")>
  Public Property Celkom() As Decimal
    Get
      Return _Celkom
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("Celkom", _Celkom, Value)
    End Set
  End Property

  Dim _Celkom As Decimal

  <GroupField(STR_SUMY_EFOX)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Vklady", "Vklady")>
  Public Property Vklady() As Decimal
    Get
      Return _vklady
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("Vklady", _vklady, Value)
    End Set
  End Property

  Dim _vklady As Decimal

  <GroupField(STR_SUMY_EFOX)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Vybery", "Výbery")>
  Public Property Vybery() As Decimal
    Get
      Return _vybery
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("Vybery", _vybery, Value)
    End Set
  End Property

  Dim _vybery As Decimal

  <GroupField(STR_SUMY_EFOX)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "PocetBlockov", "Počet bločkov")>
  Public Property PocetBlockov() As Integer
    Get
      Return _pocetBlockov
    End Get

    Set(ByVal Value As Integer)
      SetPropertyValue(Of Integer)("PocetBlockov", _pocetBlockov, Value)
    End Set
  End Property

  Dim _pocetBlockov As Integer
#Region "Dáta"

  ''' <summary>
  ''' The Dáta group holds bases, VAT and totals per rate together with their sums and a receipt
  ''' count. Each is stored as given, and this class neither computes nor checks any relation
  ''' between them.
  ''' </summary>
  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataZakladZakladna", "Dáta, základ pre základnú DPH")>
  Public Property DataZakladZakladna() As Decimal
    Get
      Return _dataZakladZakladna
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataZakladZakladna", _dataZakladZakladna, Value)
    End Set
  End Property

  Dim _dataZakladZakladna As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataZakladZnizena", "Dáta, základ pre zníženú DPH")>
  Public Property DataZakladZnizena() As Decimal
    Get
      Return _dataZakladZnizena
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataZakladZnizena", _dataZakladZnizena, Value)
    End Set
  End Property

  Dim _dataZakladZnizena As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataZakladNulova", "Dáta, základ pre nulovú DPH")>
  Public Property DataZakladNulova() As Decimal
    Get
      Return _dataZakladNulova
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataZakladNulova", _dataZakladNulova, Value)
    End Set
  End Property

  Dim _dataZakladNulova As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataZaklad", "Dáta, základ")>
  Public Property DataZaklad() As Decimal
    Get
      Return _dataZaklad
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataZaklad", _dataZaklad, Value)
    End Set
  End Property

  Dim _dataZaklad As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataDphZakladna", "Dáta, DPH základná")>
  Public Property DataDphZakladna() As Decimal
    Get
      Return _dataDphZakladna
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataDphZakladna", _dataDphZakladna, Value)
    End Set
  End Property

  Dim _dataDphZakladna As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataDphZnizena", "Dáta, DPH znížená")>
  Public Property DataDphZnizena() As Decimal
    Get
      Return _dataDphZnizena
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataDphZnizena", _dataDphZnizena, Value)
    End Set
  End Property

  Dim _dataDphZnizena As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataDph", "Dáta, DPH")>
  Public Property DataDph() As Decimal
    Get
      Return _dataDph
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataDph", _dataDph, Value)
    End Set
  End Property

  Dim _dataDph As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataCelkomZakladna", "Dáta, celkom základná")>
  Public Property DataCelkomZakladna() As Decimal
    Get
      Return _dataCelkomZakladna
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataCelkomZakladna", _dataCelkomZakladna, Value)
    End Set
  End Property

  Dim _dataCelkomZakladna As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataCelkomZnizena", "Dáta, celkom znížená")>
  Public Property DataCelkomZnizena() As Decimal
    Get
      Return _dataCelkomZnizena
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataCelkomZnizena", _dataCelkomZnizena, Value)
    End Set
  End Property

  Dim _dataCelkomZnizena As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataCelkom", "Dáta, celkom")>
  Public Property DataCelkom() As Decimal
    Get
      Return _dataCelkom
    End Get

    Set(ByVal Value As Decimal)
      SetPropertyValue(Of Decimal)("DataCelkom", _dataCelkom, Value)
    End Set
  End Property

  Dim _dataCelkom As Decimal

  <GroupField(STR_SUMY_DATA)>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DataPocetBlockov", "Dáta, počet bločkov")>
  Public Property DataPocetBlockov() As Integer
    Get
      Return _dataPocetBlockov
    End Get

    Set(ByVal Value As Integer)
      SetPropertyValue(Of Integer)("DataPocetBlockov", _dataPocetBlockov, Value)
    End Set
  End Property

  Dim _dataPocetBlockov As Integer
#End Region

  ''' <summary>
  ''' Optional link to the document created for this closing. When unset it stays Nothing.
  ''' </summary>
  Dim _dokladUzavierky As tDokladVE

  <ClearReference>
  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "DokladUzavierky", "Doklad uzávierky v OASIS")>
  Public Property DokladUzavierky As tDokladVE
    Get
      Return _dokladUzavierky
    End Get

    Set(value As tDokladVE)
      SetPropertyValue(Of tDokladVE)("DokladUzavierky", _dokladUzavierky, value)
    End Set
  End Property

  Dim _rezim As eRezim

  <DXDisplayName(GetType(tDennaUzavierka), "EcoSunDataRes", "Rezim", "Režim uzávierky")>
  Public Property Rezim As eRezim
    Get
      Return _rezim
    End Get

    Set(value As eRezim)
      SetPropertyValue(Of eRezim)("Rezim", _rezim, value)
    End Set
  End Property

  ''' <summary>
  ''' Log text is the closing number, a space and DKP. For example, number 15 with DKP "A1" gives
  ''' "15 A1". A DKP of Nothing is treated as empty by the &amp; operator, which gives "15 ".
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return CisloUzavierky.ToString & " " & DKP
    End Get
  End Property

  ''' <summary>
  ''' Called for each object that still points at this closing through member. Only tParagon and
  ''' tZasuvka objects get special handling, and every object, those included, still goes through
  ''' the base call.
  ''' </summary>
  Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
    'Ak sa objekt naviaže aj na uzávierku pohľadávky aj na uzávierku zásuvky ju treba vyhodiť na odstránenie vtedy aj z objektu na ktorý sa viaže kontroluje sa na obidve
    If TypeOf theObject Is tParagon OrElse TypeOf theObject Is tZasuvka Then
      ' Clears the member on the receipt or drawer entry first, so it no longer refers to this
      ' closing when the base logic runs.
      XPObjectObneDor.ClearMemberValue(theObject, member)
      ' theObject is typed Object, so this is a late-bound call resolved at runtime on the
      ' tParagon or tZasuvka instance. It stops reference checking on that object, since the link
      ' was just removed here.
      theObject.KontrolovatReferencie = False
    End If

    Return MyBase.ClearReferences(theObject, member)
  End Function
End Class
