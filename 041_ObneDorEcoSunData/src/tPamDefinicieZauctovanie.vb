' Two persistent yearly classes (both inherit XpoEcoSunRocna) that define how payroll is posted to
' accounts. tPamDefinicieZauctovania is a numbered definition that selects by employment types,
' job functions and payroll items, and names the debit and credit accounts, a health insurer, an
' economic centre and a note. tPamDefinicieZauctovaniaPar carries the same selection and posting
' fields plus a month and a Guid named Rodic, with no order number or import flag. Both classes
' keep each account twice, as a tUcetAnalytika reference and as text in MD or DAL, and nothing
' here ties the two forms together. Neither class defines a Fields helper, so criteria must use
' literal member names.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports Microsoft.VisualBasic
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Only PoradCislo and Importovany carry ShowInGrid; the other members appear only where a form
''' shows them.
''' </summary>
<NazovTabulky("Definícia zaúčtovania", "Definície zaúčtovania")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.bezciselnika)>
<Aplikacia(eAplikaciaTyp.EcoSun_PP)>
Public Class tPamDefinicieZauctovania
 Inherits XpoEcoSunRocna

#Region "Const"

 ''' <summary>
 ''' Spolocny vyraz pre vsetky
 ''' </summary>
 <NonPersistent>
 Public Shared EditForm As Type

 ''' <summary>
 ''' Zoznam je spolocny pre vsetky 
 ''' </summary>
 <NonPersistent>
 Public Shared GridForm As Type

#End Region  'Const

#Region "Property"

 ''' <summary>
 ''' Decimal rather than integer, so an order number can hold fractional values such as 1.5.
 ''' </summary>
 Private _poradCislo As Decimal
 <ShowInGrid(InGrid.Zobraz)>
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "PoradCislo", "Por. číslo")>
 Public Property PoradCislo As Decimal
  Get
   Return _poradCislo
  End Get
  Set(value As Decimal)
   SetPropertyValue("PoradCislo", _poradCislo, value)
  End Set
 End Property

 ''' <summary>
 ''' Selection lists are kept as plain text, and this class neither parses nor validates their
 ''' format.
 ''' </summary>
 Private _druhyPracPomeru As String
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "DruhPracPomeru", "Druh prac.pomeru")>
 Public Property DruhyPracPomeru As String
  Get
   Return _druhyPracPomeru
  End Get
  Set(value As String)
   SetPropertyValue("DruhyPracPomeru", _druhyPracPomeru, value)
  End Set
 End Property

 Private _pracovneFunkcie As String
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "PracovneFunkcie", "Pracovné funkcie")>
 Public Property PracovneFunkcie As String
  Get
   Return _pracovneFunkcie
  End Get
  Set(value As String)
   SetPropertyValue("PracovneFunkcie", _pracovneFunkcie, value)
  End Set
 End Property

 Private _MzdyPolozky As String
 ''' <summary>
 ''' Size(-1) makes the column unlimited in XPO. The matching MzdovePolozky in the parameter class
 ''' is limited to 100 characters, so a long item list fits here but not there.
 ''' </summary>
 <Size(-1)>
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "MzdyPolozky", "Mzd.položky")>
 Public Property MzdyPolozky As String
  Get
   Return _mzdyPolozky
  End Get
  Set(value As String)
   SetPropertyValue("MzdyPolozky", _mzdyPolozky, value)
  End Set
 End Property

 Private _UcetMD As tUcetAnalytika
 'Ukladane odkazom, kvoli vymene kodu aj v Mzdy sume a Mzdy sume a sume 
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "UcetMD", "Učet Má dať")>
 Public Property UcetMD As tUcetAnalytika
  Get
   Return _UcetMD
  End Get
  Set(value As tUcetAnalytika)
   SetPropertyValue("UcetMD", _UcetMD, value)
  End Set
 End Property

 Private _UcetDAL As tUcetAnalytika
 'Ukladane odkazom, kvoli vymene kodu aj v Mzdy sume a Mzdy sume a sume 
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "UcetDAL", "Učet Dal")>
 Public Property UcetDAL As tUcetAnalytika
  Get
   Return _UcetDAL
  End Get
  Set(value As tUcetAnalytika)
   SetPropertyValue("UcetDAL", _UcetDAL, value)
  End Set
 End Property

 ''' <summary>
 ''' Text form of the debit account, stored beside UcetMD. Setting one does not update the other.
 ''' </summary>
 Private _MD As String
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "MD", "Učet Má dať")>
 Public Property MD As String
  Get
   Return _MD
  End Get
  Set(value As String)
   SetPropertyValue("MD", _MD, value)
  End Set
 End Property

 ''' <summary>
 ''' Text form of the credit account, independent of UcetDAL in the same way.
 ''' </summary>
 Private _DAL As String
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "DAL", "Učet Dal")>
 Public Property DAL As String
  Get
   Return _DAL
  End Get
  Set(value As String)
   SetPropertyValue("DAL", _DAL, value)
  End Set
 End Property

 ''' <summary>
 ''' Optional reference stored as a key to a tZdravPoistovna record. No rule here requires it to be
 ''' set.
 ''' </summary>
 Private _zdravPoistovna As tZdravPoistovna
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "ZdravPoistovna", "Zdravotná poisťovňa")>
 Public Property ZdravPoistovna As tZdravPoistovna
  Get
   Return _zdravPoistovna
  End Get
  Set(value As tZdravPoistovna)
   SetPropertyValue("ZdravPoistovna", _zdravPoistovna, value)
  End Set
 End Property

 ''' <summary>
 ''' Reference to a tHS record, stored as that record's key. The class applies no rule to it.
 ''' </summary>
 Private _HS As tHS
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "HS", "Hosp.stredisko")>
 Public Property HS As tHS
  Get
   Return _HS
  End Get
  Set(value As tHS)
   SetPropertyValue("HS", _HS, value)
  End Set
 End Property

 Private _Poznamka As String
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "Poznamka", "Poznámka")>
 Public Property Poznamka As String
  Get
   Return _Poznamka
  End Get
  Set(value As String)
   SetPropertyValue("Poznamka", _Poznamka, value)
  End Set
 End Property

 ''' <summary>
 ''' Plain flag with no logic in this class; it is read and written only through this property.
 ''' </summary>
 Private _importovany As Boolean
 <DXDisplayName(GetType(tPamDefinicieZauctovania), "EcoSunDataRes", "Importovany", "Importovaný")>
 <ShowInGrid(InGrid.Zobraz)>
 Public Property Importovany As Boolean
  Get
   Return _importovany
  End Get
  Set(value As Boolean)
   SetPropertyValue("Importovany", _importovany, value)
  End Set
 End Property

#End Region  'Property

#Region "Code"
 ''' <summary>
 ''' Records are created inside a UnitOfWorkEcoSun session, which is handed to the yearly base
 ''' class.
 ''' </summary>
 Public Sub New(ByVal session As UnitOfWorkEcoSun)
  MyBase.New(session)
 End Sub

 ''' <summary>
 ''' Returns an empty string for every definition record.
 ''' </summary>
 Public Overrides ReadOnly Property LogString As String
  Get
   Return String.Empty
  End Get
 End Property

#End Region  'Code

End Class

''' <summary>
''' Unlike tPamDefinicieZauctovania, this class carries no TypTabulky attribute, so whatever default
''' the framework applies for that attribute holds here.
''' </summary>
<NazovTabulky("Definícia zaúčtovania parametre", "Definície zaúčtovania parametre")>
<Aplikacia(eAplikaciaTyp.EcoSun_PP)>
Public Class tPamDefinicieZauctovaniaPar
 Inherits XpoEcoSunRocna


 ''' <summary>
 ''' Spolocny vyraz pre vsetky parametre
 ''' </summary>
 <NonPersistent>
 Public Shared EditForm As Type

 ''' <summary>
 ''' Zoznam je spolocny pre vsetky parametre
 ''' </summary>
 <NonPersistent>
 Public Shared GridForm As Type
#Region "Property"

 ''' <summary>
 ''' Indexed Guid rather than an XPO reference, so the mapping enforces no link to another record.
 ''' Lookups by this value are served by the index.
 ''' </summary>
 Private _rodic As Guid
 <Indexed>
 <ShowInGrid>
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "Rodic", "Rodič")>
 Public Property Rodic As Guid
  Get
   Return _rodic
  End Get
  Set(value As Guid)
   SetPropertyValue("Rodic", _rodic, value)
  End Set
 End Property

 ''' <summary>
 ''' Nested value pair of code and name. It is not a property of the class, so XPO does not persist
 ''' it.
 ''' </summary>
 Public Structure PolozkyUctPredpisu
  Dim Kod As String
  Dim Nazov As String
 End Structure


 ''' <summary>
 ''' Plain integer without a display name or range check, so any value, including 0 or 13, is stored
 ''' as given.
 ''' </summary>
 Private _mesiac As Integer
 Public Property Mesiac As Integer
  Get
   Return _mesiac
  End Get
  Set(value As Integer)
   SetPropertyValue("Mesiac", _mesiac, value)
  End Set
 End Property

 Private _druhyPracPomeru As String
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "DruhPracPomeru", "Druh prac.pomeru")>
 Public Property DruhyPracPomeru As String
  Get
   Return _druhyPracPomeru
  End Get
  Set(value As String)
   SetPropertyValue("DruhyPracPomeru", _druhyPracPomeru, value)
  End Set
 End Property

 Private _pracovneFunkcie As String
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "PracovneFunkcie", "Pracovné funkcie")>
 Public Property PracovneFunkcie As String
  Get
   Return _pracovneFunkcie
  End Get
  Set(value As String)
   SetPropertyValue("PracovneFunkcie", _pracovneFunkcie, value)
  End Set
 End Property

 Private _mzdovePolozky As String
 ''' <summary>
 ''' Limited to 100 characters; longer item lists cannot be stored in this column.
 ''' </summary>
 <Size(100)>
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "MzdovePolozky", "Mzd.položky")>
 Public Property MzdovePolozky As String
  Get
   Return _mzdovePolozky
  End Get
  Set(value As String)
   SetPropertyValue("MzdovePolozky", _mzdovePolozky, value)
  End Set
 End Property


 ''' <summary>
 ''' Same debit-account pair as in the definition class, a reference here and text in MD, with no
 ''' synchronisation between them.
 ''' </summary>
 Private _UcetMD As tUcetAnalytika
 'Ukladane odkazom, kvoli vymene kodu aj v Mzdy sume a Mzdy sume a sume 
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "UcetMD", "Učet Má dať")>
 Public Property UcetMD As tUcetAnalytika
  Get
   Return _UcetMD
  End Get
  Set(value As tUcetAnalytika)
   SetPropertyValue("UcetMD", _UcetMD, value)
  End Set
 End Property

 Private _UcetDAL As tUcetAnalytika
 'Ukladane odkazom, kvoli vymene kodu aj v Mzdy sume a Mzdy sume a sume 
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "UcetDAL", "Učet Dal")>
 Public Property UcetDAL As tUcetAnalytika
  Get
   Return _UcetDAL
  End Get
  Set(value As tUcetAnalytika)
   SetPropertyValue("UcetDAL", _UcetDAL, value)
  End Set
 End Property

 Private _MD As String
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "MD", "Učet Má dať")>
 Public Property MD As String
  Get
   Return _MD
  End Get
  Set(value As String)
   SetPropertyValue("MD", _MD, value)
  End Set
 End Property

 Private _DAL As String
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "DAL", "Učet Dal")>
 Public Property DAL As String
  Get
   Return _DAL
  End Get
  Set(value As String)
   SetPropertyValue("DAL", _DAL, value)
  End Set
 End Property

 ''' <summary>
 ''' Optional health insurer reference, stored as the key of a tZdravPoistovna record.
 ''' </summary>
 Private _zdravPoistovna As tZdravPoistovna
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "ZdravPoistovna", "Zdravotná poisťovňa")>
 Public Property ZdravPoistovna As tZdravPoistovna
  Get
   Return _zdravPoistovna
  End Get
  Set(value As tZdravPoistovna)
   SetPropertyValue("ZdravPoistovna", _zdravPoistovna, value)
  End Set
 End Property

 Private _HS As tHS
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "HS", "Hosp.stredisko")>
 Public Property HS As tHS
  Get
   Return _HS
  End Get
  Set(value As tHS)
   SetPropertyValue("HS", _HS, value)
  End Set
 End Property

 Private _Poznamka As String
 <DXDisplayName(GetType(tPamDefinicieZauctovaniaPar), "EcoSunDataRes", "Poznamka", "Poznámka")>
 Public Property Poznamka As String
  Get
   Return _Poznamka
  End Get
  Set(value As String)
   SetPropertyValue("Poznamka", _Poznamka, value)
  End Set
 End Property

#End Region  'Property

#Region "Code"

 ''' <summary>
 ''' Same session rule as the definition class: the record must be created in a UnitOfWorkEcoSun.
 ''' </summary>
 Public Sub New(ByVal session As UnitOfWorkEcoSun)
  MyBase.New(session)
 End Sub

 ''' <summary>
 ''' Returns an empty string for every parameter record.
 ''' </summary>
 Public Overrides ReadOnly Property LogString As String
  Get
   Return String.Empty
  End Get
 End Property

#End Region  'Code

End Class
