' Defines the persistent inventory document, a tDoklad whose items are tPolInv objects in the
' aggregated PolozkyInv collection. Totals and the scan-check status are computed by persistent
' aliases over those items. The class plugs into the tDoklad base by returning PolozkyInv as its
' item collection and no VAT items. New documents get movement type INV, and each change of Datum
' is copied into DatumV; both steps are skipped while application logic is off.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Namespace Global.ObneDor.EcoSun.Data

<Aplikacia(eAplikaciaTyp.Inventura)>
<NazovTabulky("Inventúrny doklad","Inventúrne doklady")>
Public Class tDokladInventura
  Inherits tDoklad

  Public Sub New(session As UnitOfWorkSelneRix)
    MyBase.New(session)
  End Sub


  ''' <summary>
  ''' Backing field; writes go through SetPropertyValue so the change is tracked and OnChanged runs.
  ''' </summary>
  Private _cislo As Integer
  <ShowInGrid(InGrid.Vzdy)>
  <DXDisplayName(GetType(tDokladInventura), "SelneRixDataRes", "Cislo", "Číslo")>
  Public Property Cislo() As Integer
    Get
      Return _cislo
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("Cislo", _cislo, value)
    End Set
  End Property

  ''' <summary>
  ''' Compares the items' total Prijem+Vydaj with their total scanned quantity. Equal totals give
  ''' 'OK'; otherwise a nonzero scanned total gives 'Čiastočne v poriadku', and anything else gives
  ''' 'Bez kontroly'. For example, booked 10 and scanned 10 gives OK, scanned 4 gives partial, and
  ''' scanned 0 gives no check. Booked 0 and scanned 0 also gives OK, because equality is tested
  ''' first.
  ''' </summary>
  <GroupField("Príznaky")>
  <DXDisplayName(GetType(tDokladInventura), "SelneRixDataRes", "KontrolaScan", "Kontrola množstva zo skenera")>
  <PersistentAlias("iif([PolozkyInv].Sum(Prijem + Vydaj) = [PolozkyInv].Sum(MnozstvoScan), 'OK', iif([PolozkyInv].Sum(MnozstvoScan) <> 0, 'Čiastočne v poriadku', 'Bez kontroly'))")>
  Public ReadOnly Property KontrolaScan() As String
    Get
      Return (CStr(EvaluateAlias("KontrolaScan")))
    End Get
  End Property

  ''' <summary>
  ''' Sum of the items' SpoluPriemCena, evaluated through the alias; visibility is tied to the
  ''' VidietMarzu column permission.
  ''' </summary>
  <PersistentAlias("[PolozkyInv].Sum(SpoluPriemCena)")>
  <GroupField("Sumár")>
  <OpravnenieStlpca("VidietMarzu")>
  <DXDisplayName(GetType(tDoklad), "SelneRixDataRes", "CelkomPriemCena", "Celkom priem.cena")>
  Public ReadOnly Property CelkomPriemCena() As Decimal
    Get
      Return (CDec(EvaluateAlias("CelkomPriemCena")))
    End Get
  End Property


  ''' <summary>
  ''' Aggregated, so the items are deleted together with the document.
  ''' </summary>
  <Association("polInv-dokladInv", GetType(tPolInv)), Aggregated>
  Public ReadOnly Property PolozkyInv() As XPCollectionSun
    Get
      Return CType(GetCollection("PolozkyInv"), XPCollectionSun)
    End Get
  End Property

  ''' <summary>
  ''' The attachments are aggregated as well and are deleted with the document.
  ''' </summary>
  <Association("DokladInv-Prilohy", GetType(tPrilohaRocna)), Aggregated>
  Public ReadOnly Property Prilohy() As XPCollectionSun
    Get
      Return CType(GetCollection("Prilohy"), XPCollectionSun)
    End Get
  End Property

  Private _sklad As tSklad
  <DXDisplayName(GetType(tDokladInventura), "SelneRixDataRes", "Sklad", "Sklad")>
  Public Property Sklad() As  tSklad
    Get
      Return _sklad
    End Get
    Set(ByVal value As  tSklad)
      SetPropertyValue("Sklad", _sklad, Value)
    End Set
  End Property
 
  Private _kartaSkupina As tKartaSkupina
  <DXDisplayName(GetType(tDokladInventura), "SelneRixDataRes", "KartaSkupina", "Karta skupina")>
  Public Property KartaSkupina() As  tKartaSkupina
    Get
      Return _kartaSkupina
    End Get
    Set(ByVal value As  tKartaSkupina)
      SetPropertyValue("KartaSkupina", _kartaSkupina, Value)
    End Set
  End Property
  
  <NonPersistent>
  <ShowInGrid(InGrid.Nie)>
  <DXDisplayName(GetType(tDokladInventura), "SelneRixDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener")>
  <GroupField("Čísla")>
  Public Overrides ReadOnly Property CisloDokladuPreScan() As String
    Get
      ' Not persisted; the value is built from Cislo on each read, so Cislo 42 gives "INV-42".
      Return String.Format("INV-{0}", Cislo)
    End Get
  End Property

  Private _rozdielovyInventurnyDoklad As Boolean
  <DXDisplayName(GetType(tDokladInventura), "SelneRixDataRes", "RozdielovyInventurnyDoklad", "Rozdielový inventúrny doklad")>
  Public Property RozdielovyInventurnyDoklad() As Boolean
    Get
      Return _rozdielovyInventurnyDoklad
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("RozdielovyInventurnyDoklad", _rozdielovyInventurnyDoklad, value)
    End Set
  End Property

  Public Overrides ReadOnly Property PolozkyBase() As XPCollectionSun
    Get
      Return PolozkyInv
    End Get
  End Property

  ''' <summary>
  ''' Inventory documents carry no VAT items, so the base receives Nothing here.
  ''' </summary>
  Public Overrides ReadOnly Property DphPolozkyBase() As XPCollectionSun
    Get
      Return Nothing
    End Get
  End Property

  Public Overrides ReadOnly Property PolozkyObjectType() As Type
    Get
      Return GetType(tPolInv)
    End Get
  End Property

  ''' <summary>
  ''' AfterConstruction runs only for newly created objects, so loaded documents keep their stored
  ''' Tpoh. With application logic off, as during conversions, INV is not set.
  ''' </summary>
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
    If AplikacnaLogikaVypnuta Then Exit Sub

    Me.Tpoh = eTpoh.INV
  End Sub

  ''' <summary>
  ''' Keeps DatumV equal to Datum after each Datum change; while application logic is off, the two
  ''' values can diverge.
  ''' </summary>
  Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)
    If AplikacnaLogikaVypnuta Then Exit Sub

    If propertyName.Equals("Datum") Then
      DatumV = Datum
    End If
  End Sub

End Class

End Namespace
