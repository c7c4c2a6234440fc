Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.XPObjectBase

''' <summary>
''' These framework attributes attach class-level metadata: a singular and plural table title, the
''' table type Ciselnik.Ziadny and the application type tPamMesacnyPrehlad. Nothing in this file
''' reads them, so they only describe the class.
''' </summary>
<NazovTabulkyAttribute("Mesačný prehľad", "Mesačné prehľady")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ziadny)>
<AplikaciaAttribute(eAplikaciaTyp.tPamMesacnyPrehlad)>
Public Class tPamMesacnyPrehlad

  Inherits XpoEcoSunRocna

  Implements iObdobie

  ''' <summary>
  ''' The only constructor requires a UnitOfWorkEcoSun. Every instance is therefore created inside
  ''' that unit of work and handed straight to the base constructor, which binds the record to the
  ''' session it will be saved with.
  ''' </summary>
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub
  ''' <summary>
  ''' EditForm and GridForm are Shared, so there is one value per class rather than one per record.
  ''' NonPersistent keeps them out of the stored columns. Nothing in this class assigns or reads
  ''' them.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As System.Type
  <NonPersistent>
  Public Shared GridForm As System.Type




  ''' <summary>
  ''' The month of the overview, exposed as iMesiac to satisfy iObdobie, so code that works through
  ''' that interface reads this field. Indexed asks XPO to create a database index for this member.
  ''' The setter applies no range check: any Integer, including 0 or 13, is stored as given.
  ''' </summary>
  Private _mesiac As Integer
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "Mesiac", "Mesiac")>
  <ShowInGrid(InGrid.Ano)>
  <Indexed>
  Public Property iMesiac As Integer Implements iObdobie.iMesiac
    Get
      Return _mesiac
    End Get
    Set(value As Integer)
      ' The change is reported under the literal "Mesiac", the same string as
      ' FieldsClass.MesiacFieldName. Keep the two identical if either is renamed. Example: with
      ' _mesiac = 3, assigning 3 leaves the field untouched because XPO skips equal values, while
      ' assigning 4 stores 4 and reports a change of "Mesiac".
      SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
    End Set
  End Property

  ''' <summary>
  ''' The year of the overview, also required by iObdobie. Unlike the month, it carries no Indexed
  ''' or ShowInGrid attribute, and FieldsClass has no entry for it.
  ''' </summary>
  Private _rok As Integer
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "Rok", "Rok")>
  Public Property iRok As Integer Implements iObdobie.iRok
    Get
      Return _rok
    End Get
    Set(value As Integer)
      ' The setter reports under "Rok" rather than the property name iRok, which mirrors how the
      ' month is handled above.
      SetPropertyValue(Of Integer)("Rok", _rok, value)
    End Set
  End Property

  ''' <summary>
  ''' Amounts are Decimal, so sums of cent values stay exact instead of picking up binary
  ''' floating-point rounding.
  ''' </summary>
  Private _NezuctovanyPreplatok As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "NezuctovanyPreplatok", "Nezúčt.prepl.zam.prémie")>
  <ShowInGrid(InGrid.Ano)>
  Public Property NezuctovanyPreplatok As Decimal
    Get
      Return _NezuctovanyPreplatok
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("NezuctovanyPreplatok", _NezuctovanyPreplatok, value)
    End Set
  End Property

  ''' <summary>
  ''' This is the second of the two pending-overpayment amounts shown in the grid. It is stored
  ''' exactly as assigned, and nothing here derives it from other fields.
  ''' </summary>
  Private _NezuctovanyDanovyBonus As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "NezuctovanyDanovyBonus", "Nezúčt.prepl.danového bónusu")>
  <ShowInGrid(InGrid.Ano)>
  Public Property NezuctovanyDanovyBonus As Decimal
    Get
      Return _NezuctovanyDanovyBonus
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("NezuctovanyDanovyBonus", _NezuctovanyDanovyBonus, value)
    End Set
  End Property

  Private _I_r0 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r0", "I. riadok 0")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r0 As Decimal
    Get
      Return _I_r0
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r0", _I_r0, value)
    End Set
  End Property

  ''' <summary>
  ''' A Date is a value type, so an unset date holds the type's default value rather than Nothing.
  ''' Readers cannot detect "not set" with a null check and have to compare against that default.
  ''' </summary>
  Private _datumZrazeniaDane As Date
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "DatumZrazeniaDane", "Dátum zrazenia dane")>
  Public Property DatumZrazeniaDane As Date
    Get
      Return _datumZrazeniaDane
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("DatumZrazeniaDane", _datumZrazeniaDane, value)
    End Set
  End Property

  ''' <summary>
  ''' Row 1 of section I. Its sub-rows 1a and 1b follow as separate fields, and no sum between them
  ''' is computed here.
  ''' </summary>
  Private _I_r1 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r1", "I. riadok 1")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r1 As Decimal
    Get
      Return _I_r1
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r1", _I_r1, value)
    End Set
  End Property
  ''' <summary>
  ''' Free text that goes with row 1a. The setter applies no format check, and the value may be
  ''' Nothing until it is assigned.
  ''' </summary>
  Private _I_r1aMesiacRok As String
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r1aMesiacRok", "I. riadok 1a (mesiac/rok)")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r1aMesiacRok As String
    Get
      Return _I_r1aMesiacRok
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("I_r1aMesiacRok", _I_r1aMesiacRok, value)
    End Set
  End Property

  ''' <summary>
  ''' The amount for row 1a is kept apart from the text in I_r1aMesiacRok. Changing one does not
  ''' update the other.
  ''' </summary>
  Private _I_r1a As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r1a", "I. riadok 1a")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r1a As Decimal
    Get
      Return _I_r1a
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r1a", _I_r1a, value)
    End Set
  End Property


  ''' <summary>
  ''' Row 1b is stored independently of rows 1 and 1a. Like 1a, it has no entry in FieldsClass, so
  ''' query code must name it by string.
  ''' </summary>
  Private _I_r1b As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r1b", "I. riadok 1b")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r1b As Decimal
    Get
      Return _I_r1b
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r1b", _I_r1b, value)
    End Set
  End Property

  ''' <summary>
  ''' Rows 2 to 8 follow the same pattern: a Decimal backing field, a grid marker and a setter that
  ''' reports under the property's own name.
  ''' </summary>
  Private _I_r2 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r2", "I. riadok 2")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r2 As Decimal
    Get
      Return _I_r2
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r2", _I_r2, value)
    End Set
  End Property

  Private _I_r3 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r3", "I. riadok 3")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r3 As Decimal
    Get
      Return _I_r3
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r3", _I_r3, value)
    End Set
  End Property

  Private _I_r4 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r4", "I. riadok 4")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r4 As Decimal
    Get
      Return _I_r4
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r4", _I_r4, value)
    End Set
  End Property

  Private _I_r5 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r5", "I. riadok 5")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r5 As Decimal
    Get
      Return _I_r5
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r5", _I_r5, value)
    End Set
  End Property

  Private _I_r6 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r6", "I. riadok 6")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r6 As Decimal
    Get
      Return _I_r6
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r6", _I_r6, value)
    End Set
  End Property

  Private _I_r7 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r7", "I. riadok 7")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r7 As Decimal
    Get
      Return _I_r7
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r7", _I_r7, value)
    End Set
  End Property

  Private _I_r8 As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r8", "I. riadok 8")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r8 As Decimal
    Get
      Return _I_r8
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("I_r8", _I_r8, value)
    End Set
  End Property

  ''' <summary>
  ''' This is stored as Integer while the surrounding rows are Decimal, so it can only hold whole
  ''' numbers. Assigning a fractional value through late binding would be rounded by the conversion.
  ''' </summary>
  Private _I_r8par40ods8 As Integer
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "I_r8par40ods8", "paragraf 40 ods. 8")>
  <ShowInGrid(InGrid.Ano)>
  Public Property I_r8par40ods8 As Integer
    Get
      Return _I_r8par40ods8
    End Get
    Set(value As Integer)
      SetPropertyValue(Of Integer)("I_r8par40ods8", _I_r8par40ods8, value)
    End Set
  End Property

  ''' <summary>
  ''' II_A through II_F hold the section II rows. As in section I, each value is stored exactly as
  ''' assigned, with no calculation between the rows.
  ''' </summary>
  Private _II_A As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "II_A", "II. riadok A")>
  <ShowInGrid(InGrid.Ano)>
  Public Property II_A As Decimal
    Get
      Return _II_A
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("II_A", _II_A, value)
    End Set
  End Property

  Private _II_B As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "II_B", "II. riadok B")>
  <ShowInGrid(InGrid.Ano)>
  Public Property II_B As Decimal
    Get
      Return _II_B
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("II_B", _II_B, value)
    End Set
  End Property

  Private _II_C As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "II_C", "II. riadok C")>
  <ShowInGrid(InGrid.Ano)>
  Public Property II_C As Decimal
    Get
      Return _II_C
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("II_C", _II_C, value)
    End Set
  End Property

  Private _II_D As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "II_D", "II. riadok D")>
  <ShowInGrid(InGrid.Ano)>
  Public Property II_D As Decimal
    Get
      Return _II_D
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("II_D", _II_D, value)
    End Set
  End Property

  Private _II_E As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "II_E", "II. riadok E")>
  <ShowInGrid(InGrid.Ano)>
  Public Property II_E As Decimal
    Get
      Return _II_E
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("II_E", _II_E, value)
    End Set
  End Property

  Private _II_F As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "II_F", "II. riadok F")>
  <ShowInGrid(InGrid.Ano)>
  Public Property II_F As Decimal
    Get
      Return _II_F
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("II_F", _II_F, value)
    End Set
  End Property

  ''' <summary>
  ''' This date is not shown in the grid. An unset value is the Date default, as with the other date
  ''' fields.
  ''' </summary>
  Private _PoslednyDatumOdvodu As Date
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "PoslednyDatumOdvodu", "Posledný dátum odvodu")>
  Public Property PoslednyDatumOdvodu As Date
    Get
      Return _PoslednyDatumOdvodu
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("PoslednyDatumOdvodu", _PoslednyDatumOdvodu, value)
    End Set
  End Property


  ''' <summary>
  ''' This second date sits alongside the deduction and contribution dates. The class does not
  ''' enforce any order between the dates.
  ''' </summary>
  Private _OpravnyDatum As Date
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "OpravnyDatum", "Opravný dátum")>
  Public Property OpravnyDatum As Date
    Get
      Return _OpravnyDatum
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("OpravnyDatum", _OpravnyDatum, value)
    End Set
  End Property

  ''' <summary>
  ''' VratitBonus and VratitPremiu hold refund amounts with no grid marker. UcetVratitBonus,
  ''' PoukazanieBonusu and KamVratitBonus are their matching account, flag and target fields further
  ''' down.
  ''' </summary>
  Private _VratitBonus As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "VratitBonus", "Vrátiť bonus")>
  Public Property VratitBonus As Decimal
    Get
      Return _VratitBonus
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VratitBonus", _VratitBonus, value)
    End Set
  End Property

  Private _VratitPremiu As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "VratitPremiu", "Vrátiť prémiu")>
  Public Property VratitPremiu As Decimal
    Get
      Return _VratitPremiu
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VratitPremiu", _VratitPremiu, value)
    End Set
  End Property
  
  ''' <summary>
  ''' The backing field starts with a lowercase letter, while the setter reports the capitalised
  ''' property name "VratitBonusNaUroky".
  ''' </summary>
  Private _vratitBonusNaUroky As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "VratitBonusNaUroky", "Vrátiť DB na úroky")>
  Public Property VratitBonusNaUroky As Decimal
    Get
      Return _vratitBonusNaUroky
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VratitBonusNaUroky", _vratitBonusNaUroky, value)
    End Set
  End Property
  
  ''' <summary>
  ''' Overpayment amounts are kept separately from the refund amounts above. No code here moves
  ''' value between them.
  ''' </summary>
  Private _PreplatokNaDanBonuse As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "PreplatokNaDanBonuse", "Preplatok na dan bonuse")>
  Public Property PreplatokNaDanBonuse As Decimal
    Get
      Return _PreplatokNaDanBonuse
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PreplatokNaDanBonuse", _PreplatokNaDanBonuse, value)
    End Set
  End Property

  Private _PreplatokNaZamPremii As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "PreplatokNaZamPremii", "Preplatok na zam prémií")>
  Public Property PreplatokNaZamPremii As Decimal
    Get
      Return _PreplatokNaZamPremii
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PreplatokNaZamPremii", _PreplatokNaZamPremii, value)
    End Set
  End Property
  
  ''' <summary>
  ''' The reported name is "PreplatBonusNaUroky", which matches the property and not the field's
  ''' spelling.
  ''' </summary>
  Private _preplatBonusNaUroky As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "PreplatBonusNaUroky", "Preplatok bonusu na úroky")>
  Public Property PreplatBonusNaUroky As Decimal
    Get
      Return _preplatBonusNaUroky
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PreplatBonusNaUroky", _preplatBonusNaUroky, value)
    End Set
  End Property
  
  ''' <summary>
  ''' This amount is shown in the grid. It is stored independently of the section rows, and nothing
  ''' here derives it from them.
  ''' </summary>
  Private _RocneZuctovanie As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "RocneZuctovanie", "Ročné zúčtovanie")>
  <ShowInGrid(InGrid.Ano)>
  Public Property RocneZuctovanie As Decimal
    Get
      Return _RocneZuctovanie
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("RocneZuctovanie", _RocneZuctovanie, value)
    End Set
  End Property

  ''' <summary>
  ''' This is the amount carried to the next month as a stored value. This class never adds it into
  ''' a later month's record.
  ''' </summary>
  Private _DoNasledMesiaca As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "DoNasledMesiaca", "Do nasl.mesiaca")>
  <ShowInGrid(InGrid.Ano)>
  Public Property DoNasledMesiaca As Decimal
    Get
      Return _DoNasledMesiaca
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DoNasledMesiaca", _DoNasledMesiaca, value)
    End Set
  End Property
  
  ''' <summary>
  ''' From here on several setters use NameOf, so the compiler inserts the property name. Renaming
  ''' the property then updates the reported name automatically, unlike the string literals used
  ''' earlier.
  ''' </summary>
  Private _DBvMesiaci As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "DBvMesiaci", "DB v mesiaci")>
  <ShowInGrid(InGrid.Ano)>
  Public Property DBvMesiaci As Decimal
    Get
      Return _DBvMesiaci
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(DBvMesiaci), _DBvMesiaci, value)
    End Set
  End Property

  ''' <summary>
  ''' This carry-over pairs with DBvMesiaci. Both are plain stored values, and nothing here keeps
  ''' them in balance.
  ''' </summary>
  Private _DBdoNaslMes As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "DBdoNaslMes", "DB do nasl.mes.")>
  <ShowInGrid(InGrid.Ano)>
  Public Property DBdoNaslMes As Decimal
    Get
      Return _DBdoNaslMes
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(DBdoNaslMes), _DBdoNaslMes, value)
    End Set
  End Property

  ''' <summary>
  ''' ZPvMesiaci and ZPdoNaslMes mirror the DB pair for the other benefit, with the same storage and
  ''' grid behaviour.
  ''' </summary>
  Private _ZPvMesiaci As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "ZPvMesiaci", "ZP v mesiaci")>
  <ShowInGrid(InGrid.Ano)>
  Public Property ZPvMesiaci As Decimal
    Get
      Return _ZPvMesiaci
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(ZPvMesiaci), _ZPvMesiaci, value)
    End Set
  End Property

  Private _ZPdoNaslMes As Decimal
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "ZPdoNaslMes", "ZP do nasl.mes.")>
  <ShowInGrid(InGrid.Ano)>
  Public Property ZPdoNaslMes As Decimal
    Get
      Return _ZPdoNaslMes
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(ZPdoNaslMes), _ZPdoNaslMes, value)
    End Set
  End Property
  ''' <summary>
  ''' Visual Basic keywords are case-insensitive, so the lowercase "private" is the same as Private.
  ''' These two properties carry neither DXDisplayName nor ShowInGrid, unlike their DB and ZP
  ''' counterparts.
  ''' </summary>
  private _bonusUrokVMesiaci As Decimal
  Public Property BonusUrokVMesiaci As Decimal
    Get
      Return _bonusUrokVMesiaci
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(BonusUrokVMesiaci), _bonusUrokVMesiaci, value)
    End Set
  End Property

  ''' <summary>
  ''' This is the carry-over counterpart of BonusUrokVMesiaci. Like it, it has no FieldsClass entry.
  ''' </summary>
  private _bonusUrokDoNaslMes As Decimal
  Public Property BonusUrokDoNaslMes As Decimal
    Get
      Return _bonusUrokDoNaslMes
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(BonusUrokDoNaslMes), _bonusUrokDoNaslMes, value)
    End Set
  End Property

  ''' <summary>
  ''' A Boolean that starts as False on a new record until it is set. The class itself never sets
  ''' it.
  ''' </summary>
  Private _importovany As Boolean
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "Importovany", "Importovaný")>
  Public Property Importovany As Boolean
    Get
      Return _importovany
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)(NameOf(Importovany), _importovany, value)
    End Set
  End Property
  ''' <summary>
  ''' Stores a value of the eDruhPrehladu enumeration. A new record holds the enum's zero value
  ''' until one is assigned.
  ''' </summary>
  Private _DruhVykazu As eDruhPrehladu
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "DruhVykazu", "Druh výkazu")>
  Public Property DruhVykazu As eDruhPrehladu
    Get
      Return _DruhVykazu
    End Get
    Set(value As eDruhPrehladu)
      ' No type argument is given, so SetPropertyValue infers eDruhPrehladu from the backing
      ' field.
      SetPropertyValue(NameOf(DruhVykazu), _DruhVykazu, value)
    End Set
  End Property
  ''' <summary>
  ''' This holds a reference to a tBankovyUcet object rather than a plain value. It may be Nothing,
  ''' and readers should check before dereferencing it.
  ''' </summary>
  Private _ucetVratitBonus As tBankovyUcet
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "UcetVratitBonus", "Účet vrátenia DB")>
  Public Property UcetVratitBonus As tBankovyUcet
    Get
      Return _ucetVratitBonus
    End Get
    Set(value As tBankovyUcet)
      SetPropertyValue("UcetVratitBonus", _ucetVratitBonus, value)
    End Set
  End Property
  ''' <summary>
  ''' This flag pairs with UcetVratitBonus. Nothing here requires an account to be set when the flag
  ''' is True.
  ''' </summary>
  Private _poukazanieBonusu As Boolean
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "PoukazanieBonusu", "Poukázanie DB")>
  Public Property PoukazanieBonusu As Boolean
    Get
      Return _poukazanieBonusu
    End Get
    Set(value As Boolean)
      SetPropertyValue("PoukazanieBonusu", _poukazanieBonusu, value)
    End Set
  End Property
  ''' <summary>
  ''' An Integer selector with no range check. This class gives its values no meaning, so they are
  ''' defined by whatever code reads it.
  ''' </summary>
  Private _kamVratitBonus As Integer
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "KamVratitBonus", "Kam vrátiť DB")>
  Public Property KamVratitBonus As Integer
    Get
      Return _kamVratitBonus
    End Get
    Set(value As Integer)
      SetPropertyValue("KamVratitBonus", _kamVratitBonus, value)
    End Set
  End Property

  ''' <summary>
  ''' This is the premium counterpart of UcetVratitBonus, with the same reference semantics and the
  ''' same possibility of Nothing.
  ''' </summary>
  Private _ucetVratitPremiu As tBankovyUcet
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "UcetVratitPremiu", "Účet vrátenia prémie")>
  Public Property UcetVratitPremiu As tBankovyUcet
    Get
      Return _ucetVratitPremiu
    End Get
    Set(value As tBankovyUcet)
      SetPropertyValue("UcetVratitPremiu", _ucetVratitPremiu, value)
    End Set
  End Property
  ''' <summary>
  ''' This flag pairs with UcetVratitPremiu. It is independent of the bonus flag above, and both can
  ''' be True at once.
  ''' </summary>
  Private _poukazaniePremie As Boolean
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "PoukazaniePremie", "Poukázanie prémie")>
  Public Property PoukazaniePremie As Boolean
    Get
      Return _poukazaniePremie
    End Get
    Set(value As Boolean)
      SetPropertyValue("PoukazaniePremie", _poukazaniePremie, value)
    End Set
  End Property
  ''' <summary>
  ''' This is a separate transfer flag for the interest-related bonus amount. It has no matching
  ''' account property in this class.
  ''' </summary>
  Private _poukazanieDBUroky As Boolean
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "PoukazanieDBUroky", "Poukázanie DB na úroky")>
  Public Property PoukazanieDBUroky As Boolean
    Get
      Return _poukazanieDBUroky
    End Get
    Set(value As Boolean)
      SetPropertyValue("PoukazanieDBUroky", _poukazanieDBUroky, value)
    End Set
  End Property
  ''' <summary>
  ''' This selector mirrors KamVratitBonus for the premium. It is unchecked Integer storage in the
  ''' same way.
  ''' </summary>
  Private _kamVratitPremiu As Integer
  <DXDisplayName(GetType(tPamMesacnyPrehlad), "EcoSunDataRes", "KamVratitPremiu", "Kam vrátiť prémiu")>
  Public Property KamVratitPremiu As Integer
    Get
      Return _kamVratitPremiu
    End Get
    Set(value As Integer)
      SetPropertyValue("KamVratitPremiu", _kamVratitPremiu, value)
    End Set
  End Property

#Region "Údaje pre výpočet prehľadu"

  ''' <summary>
  ''' This constant is passed to every GroupField in the region, so all these helper properties
  ''' appear under one group label. Its text is the same as the region name.
  ''' </summary>
  Private Const STR_PomocneHodnoty As String = "Údaje pre výpočet prehľadu"
  ''' <summary>
  ''' The helper amounts from here down carry GroupField but no DXDisplayName or ShowInGrid. They
  ''' are stored exactly as assigned, and this class computes none of them.
  ''' </summary>
  Private _vratenyBonusZamnec As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property VratenyBonusZamnec As Decimal
    Get
      Return _vratenyBonusZamnec
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VratenyBonusZamnec", _vratenyBonusZamnec, value)
    End Set
  End Property
  ''' <summary>
  ''' Each helper setter passes its property name as a literal string, so the literal has to be
  ''' changed along with any rename.
  ''' </summary>
  Private _preddavkyNaDanMinMes As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property PreddavkyNaDanMinMes As Decimal
    Get
      Return _preddavkyNaDanMinMes
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("PreddavkyNaDanMinMes", _preddavkyNaDanMinMes, value)
    End Set
  End Property

  ''' <summary>
  ''' This helper is stored as a plain Decimal, and nothing in this class derives it from other
  ''' fields.
  ''' </summary>
  Private _rZDMinMes As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property RZDMinMes As Decimal
    Get
      Return _rZDMinMes
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("RZDMinMes", _rZDMinMes, value)
    End Set
  End Property

  Private _danVyrovMinObdobiaMinMes As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DanVyrovMinObdobiaMinMes As Decimal
    Get
      Return _danVyrovMinObdobiaMinMes
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DanVyrovMinObdobiaMinMes", _danVyrovMinObdobiaMinMes, value)
    End Set
  End Property

  Private _danVyrovMzdy As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DanVyrovMzdy As Decimal
    Get
      Return _danVyrovMzdy
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DanVyrovMzdy", _danVyrovMzdy, value)
    End Set
  End Property

  ''' <summary>
  ''' DbZaMinuleRoky and DBMinuleRokyCast2 are two separate stored amounts. This class does not add
  ''' them together.
  ''' </summary>
  Private _dbZaMinuleRoky As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DbZaMinuleRoky As Decimal
    Get
      Return _dbZaMinuleRoky
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DbZaMinuleRoky", _dbZaMinuleRoky, value)
    End Set
  End Property

  Private _dBMinuleRokyCast2 As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DBMinuleRokyCast2 As Decimal
    Get
      Return _dBMinuleRokyCast2
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DBMinuleRokyCast2", _dBMinuleRokyCast2, value)
    End Set
  End Property

  Private _danZaMinuleRoky As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DanZaMinuleRoky As Decimal
    Get
      Return _danZaMinuleRoky
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DanZaMinuleRoky", _danZaMinuleRoky, value)
    End Set
  End Property

  ''' <summary>
  ''' This helper amount has no link to the VratitBonus fields in the main block. Each is set on its
  ''' own.
  ''' </summary>
  Private _vratenyDanBonusDU As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property VratenyDanBonusDU As Decimal
    Get
      Return _vratenyDanBonusDU
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VratenyDanBonusDU", _vratenyDanBonusDU, value)
    End Set
  End Property

  ''' <summary>
  ''' DBVyplatenyPrehlad, DBVyplatenyMinMesMzdy, DBAktualnyMesiac and KontoDB form one group. The ZP
  ''' and BonusUrok groups below follow the same shape, and no arithmetic between them exists here.
  ''' </summary>
  Private _dBVyplatenyPrehlad As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DBVyplatenyPrehlad As Decimal
    Get
      Return _dBVyplatenyPrehlad
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DBVyplatenyPrehlad", _dBVyplatenyPrehlad, value)
    End Set
  End Property

  Private _dBVyplatenyMinMesMzdy As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DBVyplatenyMinMesMzdy As Decimal
    Get
      Return _dBVyplatenyMinMesMzdy
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DBVyplatenyMinMesMzdy", _dBVyplatenyMinMesMzdy, value)
    End Set
  End Property

  Private _dBAktualnyMesiac As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property DBAktualnyMesiac As Decimal
    Get
      Return _dBAktualnyMesiac
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("DBAktualnyMesiac", _dBAktualnyMesiac, value)
    End Set
  End Property

  ''' <summary>
  ''' This is stored as assigned. It is not recomputed from the neighbouring DB helper fields when
  ''' those change.
  ''' </summary>
  Private _kontoDB As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property KontoDB As Decimal
    Get
      Return _kontoDB
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("KontoDB", _kontoDB, value)
    End Set
  End Property

  Private _vratenaZamPremia As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property VratenaZamPremia As Decimal
    Get
      Return _vratenaZamPremia
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VratenaZamPremia", _vratenaZamPremia, value)
    End Set
  End Property

  ''' <summary>
  ''' This group mirrors the DB helper group for ZP, with the same storage pattern.
  ''' </summary>
  Private _zPVyplatenaPrehlad As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property ZPVyplatenaPrehlad As Decimal
    Get
      Return _zPVyplatenaPrehlad
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZPVyplatenaPrehlad", _zPVyplatenaPrehlad, value)
    End Set
  End Property

  Private _zPVyplatenaMinMesMzdy As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property ZPVyplatenaMinMesMzdy As Decimal
    Get
      Return _zPVyplatenaMinMesMzdy
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("ZPVyplatenaMinMesMzdy", _zPVyplatenaMinMesMzdy, value)
    End Set
  End Property

  ''' <summary>
  ''' This is stored as assigned, independently of the ZP fields above it.
  ''' </summary>
  Private _kontoZP As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property KontoZP As Decimal
    Get
      Return _kontoZP
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("KontoZP", _kontoZP, value)
    End Set
  End Property

  Private _vratenyBonusNaUroky As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property VratenyBonusNaUroky As Decimal
    Get
      Return _vratenyBonusNaUroky
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VratenyBonusNaUroky", _vratenyBonusNaUroky, value)
    End Set
  End Property

  ''' <summary>
  ''' The property name starts "BonuUrok", unlike its siblings that start "BonusUrok". The setter
  ''' string matches that spelling exactly.
  ''' </summary>
  Private _bonuUrokVyplPrehlad As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property BonuUrokVyplPrehlad As Decimal
    Get
      Return _bonuUrokVyplPrehlad
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("BonuUrokVyplPrehlad", _bonuUrokVyplPrehlad, value)
    End Set
  End Property

  Private _bonusUrokVyplMinMesMzdy As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property BonusUrokVyplMinMesMzdy As Decimal
    Get
      Return _bonusUrokVyplMinMesMzdy
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("BonusUrokVyplMinMesMzdy", _bonusUrokVyplMinMesMzdy, value)
    End Set
  End Property

  Private _bonusUrokAktMesiac As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property BonusUrokAktMesiac As Decimal
    Get
      Return _bonusUrokAktMesiac
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("BonusUrokAktMesiac", _bonusUrokAktMesiac, value)
    End Set
  End Property

  ''' <summary>
  ''' This is the last balance-style helper in the BonusUrok group. Like the others, it is just a
  ''' stored Decimal.
  ''' </summary>
  Private _kontoBonusUrok As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property KontoBonusUrok As Decimal
    Get
      Return _kontoBonusUrok
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("KontoBonusUrok", _kontoBonusUrok, value)
    End Set
  End Property

  ''' <summary>
  ''' A stored helper amount that closes the region. It is grouped under STR_PomocneHodnoty like the
  ''' rest.
  ''' </summary>
  Private _vyplatenyDBminuleRoky As Decimal
  <GroupField(STR_PomocneHodnoty)>
  Public Property VyplatenyDBminuleRoky As Decimal
    Get
      Return _vyplatenyDBminuleRoky
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("VyplatenyDBminuleRoky", _vyplatenyDBminuleRoky, value)
    End Set
  End Property
  
#End Region
 
  ''' <summary>
  ''' This overrides XPO's pre-save hook but only calls the base, so all save-time logic lives in
  ''' the base class. Any added checks should keep the MyBase call so that logic still runs.
  ''' </summary>
  Protected Overrides Sub OnSaving()
    MyBase.OnSaving()
  End Sub

  ''' <summary>
  ''' Returns an empty string for every record, whatever its field values, so nothing that reads
  ''' LogString gets a description of this record.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' A single cached FieldsClass is shared by all callers of Fields for this type.
  ''' </summary>
  Private Shared _Fields As FieldsClass
  Public Shared ReadOnly Property Fields As FieldsClass
    Get
      ' It is created on first access and reused afterwards. The first read sees Nothing and
      ' constructs the object; later reads return that same instance.
      If ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property
  ''' <summary>
  ''' Turns property-name constants into field-path objects so query code can refer to members by
  ''' typed property instead of raw strings. Only the properties listed below have entries.
  ''' </summary>
  Public Class FieldsClass
    Inherits XPObjectBase.FieldsClass


    ''' <summary>
    ''' The parameterless constructor gives a root path object, which is the one the shared Fields
    ''' property uses.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' This constructor passes a prefix to the base so that the resulting object represents a
    ''' nested path, as built by the properties below.
    ''' </summary>
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub
    ''' <summary>
    ''' Each constant gives the field name at compile time, and the matching property wraps it in a
    ''' path object. The constant here is "Mesiac", the same string the iMesiac setter reports.
    ''' </summary>
    Public Const MesiacFieldName = "Mesiac"
    Public ReadOnly Property Mesiac() As tPamMesacnyPrehlad.FieldsClass
      Get
        ' Each read allocates a new FieldsClass whose name comes from the base's GetNestedName
        ' applied to the constant. Results are not cached, unlike the shared root.
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(MesiacFieldName))
      End Get
    End Property
    Public Const NezuctovanyPreplatokFieldName = "NezuctovanyPreplatok"
    Public ReadOnly Property NezuctovanyPreplatok() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(NezuctovanyPreplatokFieldName))
      End Get
    End Property

    Public Const NezuctovanyDanovyBonusFieldName = "NezuctovanyDanovyBonus"
    Public ReadOnly Property NezuctovanyDanovyBonus() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(NezuctovanyDanovyBonusFieldName))
      End Get
    End Property

    Public Const I_r0FieldName = "I_r0"
    Public ReadOnly Property I_r0() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r0FieldName))
      End Get
    End Property

    ''' <summary>
    ''' The I_r1 to I_r8 entries follow one pattern. Rows 1a, 1b and the paragraph-40 row have no
    ''' entries, so queries on them need the literal names.
    ''' </summary>
    Public Const I_r1FieldName = "I_r1"
    Public ReadOnly Property I_r1() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r1FieldName))
      End Get
    End Property

    Public Const I_r2FieldName = "I_r2"
    Public ReadOnly Property I_r2() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r2FieldName))
      End Get
    End Property

    Public Const I_r3FieldName = "I_r3"
    Public ReadOnly Property I_r3() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r3FieldName))
      End Get
    End Property
    Public Const I_r4FieldName = "I_r4"
    Public ReadOnly Property I_r4() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r4FieldName))
      End Get
    End Property
    Public Const I_r5FieldName = "I_r5"
    Public ReadOnly Property I_r5() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r5FieldName))
      End Get
    End Property
    Public Const I_r6FieldName = "I_r6"
    Public ReadOnly Property I_r6() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r6FieldName))
      End Get
    End Property
    Public Const I_r7FieldName = "I_r7"
    Public ReadOnly Property I_r7() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r7FieldName))
      End Get
    End Property
    Public Const I_r8FieldName = "I_r8"
    Public ReadOnly Property I_r8() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(I_r8FieldName))
      End Get
    End Property

    ''' <summary>
    ''' The section II entries cover II_A to II_F and use the same pattern as section I.
    ''' </summary>
    Public Const II_AFieldName = "II_A"
    Public ReadOnly Property II_A() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(II_AFieldName))
      End Get
    End Property
    Public Const II_BFieldName = "II_B"
    Public ReadOnly Property II_B() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(II_BFieldName))
      End Get
    End Property
    Public Const II_CFieldName = "II_C"
    Public ReadOnly Property II_C() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(II_CFieldName))
      End Get
    End Property

    Public Const II_DFieldName = "II_D"
    Public ReadOnly Property II_D() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(II_DFieldName))
      End Get
    End Property
    Public Const II_EFieldName = "II_E"
    Public ReadOnly Property II_E() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(II_EFieldName))
      End Get
    End Property
    Public Const II_FFieldName = "II_F"
    Public ReadOnly Property II_F() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(II_FFieldName))
      End Get
    End Property

    ''' <summary>
    ''' VratitBonus and VratitPremiu are listed here, but the interest and account fields that
    ''' belong with them are not.
    ''' </summary>
    Public Const VratitBonusFieldName = "VratitBonus"
    Public ReadOnly Property VratitBonus() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(VratitBonusFieldName))
      End Get
    End Property

    Public Const VratitPremiuFieldName = "VratitPremiu"
    Public ReadOnly Property VratitPremiu() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(VratitPremiuFieldName))
      End Get
    End Property
    
    ''' <summary>
    ''' The lowercase "public" is equivalent to Public because Visual Basic ignores keyword case.
    ''' </summary>
    public Const PreplatokNaDanBonuseFieldName = "PreplatokNaDanBonuse"
    Public ReadOnly Property PreplatokNaDanBonuse() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(PreplatokNaDanBonuseFieldName))
      End Get
    End Property

    Public Const PreplatokNaZamPremiiFieldName = "PreplatokNaZamPremii"
    Public ReadOnly Property PreplatokNaZamPremii() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(PreplatokNaZamPremiiFieldName))
      End Get
    End Property

    ''' <summary>
    ''' The date entries use the same strings their property setters report, so criteria built from
    ''' them line up with the stored members.
    ''' </summary>
    Public Const PoslednyDatumOdvoduFieldName = "PoslednyDatumOdvodu"
    Public ReadOnly Property PoslednyDatumOdvodu() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(PoslednyDatumOdvoduFieldName))
      End Get
    End Property

    Public Const DatumZrazeniaDaneFieldName = "DatumZrazeniaDane"
    Public ReadOnly Property DatumZrazeniaDane() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(DatumZrazeniaDaneFieldName))
      End Get
    End Property

    Public Const OpravnyDatumFieldName = "OpravnyDatum"
    Public ReadOnly Property OpravnyDatum() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(OpravnyDatumFieldName))
      End Get
    End Property

    ''' <summary>
    ''' Lets queries filter by the enum-typed DruhVykazu through a typed path.
    ''' </summary>
    Public Const DruhVykazuFieldName = "DruhVykazu"
    Public ReadOnly Property DruhVykazu() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(DruhVykazuFieldName))
      End Get
    End Property

    Public Const RocneZuctovanieFieldName = "RocneZuctovanie"
    Public ReadOnly Property RocneZuctovanie() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(RocneZuctovanieFieldName))
      End Get
    End Property

    Public Const DoNasledMesiacaFieldName = "DoNasledMesiaca"
    Public ReadOnly Property DoNasledMesiaca() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(DoNasledMesiacaFieldName))
      End Get
    End Property

    ''' <summary>
    ''' These constants match the NameOf values used in the DB and ZP setters, so both follow the
    ''' property names.
    ''' </summary>
    Public Const DBvMesiaciFieldName = "DBvMesiaci"
    Public ReadOnly Property DBvMesiaci() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(DBvMesiaciFieldName))
      End Get
    End Property

    Public Const DBdoNaslMesFieldName = "DBdoNaslMes"
    Public ReadOnly Property DBdoNaslMes() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(DBdoNaslMesFieldName))
      End Get
    End Property

    Public Const ZPvMesiaciFieldName = "ZPvMesiaci"
    Public ReadOnly Property ZPvMesiaci() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(ZPvMesiaciFieldName))
      End Get
    End Property

    Public Const ZPdoNaslMesFieldName = "ZPdoNaslMes"
    Public ReadOnly Property ZPdoNaslMes() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(ZPdoNaslMesFieldName))
      End Get
    End Property


    ''' <summary>
    ''' The last entry covers the Importovany flag. The BonusUrok properties and the helper region
    ''' have no entries in this class.
    ''' </summary>
    Public Const ImportovanyFieldName = "Importovany"
    Public ReadOnly Property Importovany() As tPamMesacnyPrehlad.FieldsClass
      Get
        Return New tPamMesacnyPrehlad.FieldsClass(GetNestedName(ImportovanyFieldName))
      End Get
    End Property

  End Class

End Class
