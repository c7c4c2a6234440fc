' Stores one employee's payroll parameters for a single month and year, and links them to their
' parent tPamKmen record through an XPO association. Every persistent property writes through
' SetPropertyValue, so each change reaches OnChanged. OnChanged first appends the change to a text
' file for the current user. It then copies the new value into all of the same employee's rows for
' later periods. A computed alias counts rows that share this row's employee, month and year, and
' the nested FieldsClass builds criteria operands from the property names.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.AplikaciaBase
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("Zamestnanec parametre", "Zamestnanci parametre"), AplikaciaAttribute(eAplikaciaTyp.EcoPam)>
Public Class tPamKmenParametre
  Inherits XpoEcoSun

  ''' <summary>
  ''' Shared type references that are the same for every instance; nothing in this class assigns or
  ''' reads them.
  ''' </summary>
  <NonPersistent()> Public Shared EditForm As System.Type
  <NonPersistent()> Public Shared GridForm As System.Type

#Region "Persistent"
  ''' <summary>
  ''' Rok, Mesiac and Rodic together identify the period a row covers. They are indexed because
  ''' PocetDuplicit and the forward copy in OnChanged both filter on them.
  ''' </summary>
  Private _rok As Integer = Nothing : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "Rok", "Rok"), Indexed(), ShowInGrid()> Public Property Rok As Integer
    Get
      Return _rok
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("Rok", _rok, value)
    End Set
  End Property

  Private _mesiac As Integer = Nothing : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "Mesiac", "Mesiac"), Indexed(), ShowInGrid()> Public Property Mesiac As Integer
    Get
      Return _mesiac
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("Mesiac", _mesiac, value)
    End Set
  End Property

  ''' <summary>
  ''' Od is on OnChanged's exclusion list, so editing it is never copied to later months.
  ''' </summary>
  Private _Od As Date = Nothing : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "Od", "Od"), Indexed()> Public Property Od As Date
    Get
      Return _Od
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("Od", _Od, value)
    End Set
  End Property


  Private _zamestnanecStatutar50perc As Boolean : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "ZamestnanecStatutar50perc", "Štatutár min. 50%"), ShowInGrid()> Public Property ZamestnanecStatutar50perc As Boolean
    Get
      Return _zamestnanecStatutar50perc
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("ZamestnanecStatutar50perc", _zamestnanecStatutar50perc, value)
    End Set
  End Property

  ''' <summary>
  ''' A date that is never set keeps the Date default, not a null, because Nothing assigned to a
  ''' Date gives its minimum value.
  ''' </summary>
  Private _datumOdStatutar50 As Date : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "DatumOdStatutar50", "Štatutár s 50% OD"), ShowInGrid()> Public Property DatumOdStatutar50 As Date
    Get
      Return _datumOdStatutar50
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumOdStatutar50", _datumOdStatutar50, value)
    End Set
  End Property

  Private _datumDoStatutar50 As Date : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "DatumDoStatutar50", "Štatutár s 50% DO"), ShowInGrid()> Public Property DatumDoStatutar50 As Date
    Get
      Return _datumDoStatutar50
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumDoStatutar50", _datumDoStatutar50, value)
    End Set
  End Property

  Private _dochodcaZrazky As Boolean : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "DochodcaZrazky", "Dôchodca na účely exekúcie"), ShowInGrid()> Public Property DochodcaZrazky As Boolean
    Get
      Return _dochodcaZrazky
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("DochodcaZrazky", _dochodcaZrazky, value)
    End Set
  End Property

  Private _neuplatnenieMinVzNaZP As Boolean : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "NeuplatnenieMinVzNaZP", "Neuplatni min. VZ na ZP"), ShowInGrid()> Public Property NeuplatnenieMinVzNaZP As Boolean
    Get
      Return _neuplatnenieMinVzNaZP
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("NeuplatnenieMinVzNaZP", _neuplatnenieMinVzNaZP, value)
    End Set
  End Property


  Private _zdravotnyStav As enumZdravotnyStav : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "ZdravotnyStav", "Zdravotný stav"), ShowInGrid()> Public Property ZdravotnyStav As enumZdravotnyStav
    Get
      Return _zdravotnyStav
    End Get
    Set(ByVal value As enumZdravotnyStav)
      SetPropertyValue("ZdravotnyStav", _zdravotnyStav, value)
    End Set
  End Property

  Private _zdravotnyStavOd As Date : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "ZdravotnyStavOd", "Zdravotný stav od"), ShowInGrid()> Public Property ZdravotnyStavOd As Date
    Get
      Return _zdravotnyStavOd
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("ZdravotnyStavOd", _zdravotnyStavOd, value)
    End Set
  End Property

  Private _zdravotnyStavOdZP As Date : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "ZdravotnyStavOdZP", "Zdravotný stav pre ZP od"), ShowInGrid()> Public Property ZdravotnyStavOdZP As Date
    Get
      Return _zdravotnyStavOdZP
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("ZdravotnyStavOdZP", _zdravotnyStavOdZP, value)
    End Set
  End Property

  ''' <summary>
  ''' Holds a year as an Integer. Like every property not on the exclusion list, a new value is
  ''' pushed into the same employee's later rows.
  ''' </summary>
  Private _vratZPbezPDDoRoku As Integer : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "ZdravotnyStavOdZP", "Vratiť ZP BPD do roku"), ShowInGrid()> Public Property VratZPbezPDDoRoku As Integer
    Get
      Return _vratZPbezPDDoRoku
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("VratZPbezPDDoRoku", _vratZPbezPDDoRoku, value)
    End Set
  End Property


  Private _zdravotnaPoist As tZdravPoistovna : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "ZdravotnaPoist", "Zdravotná poisťovňa"), ShowInGrid()> Public Property ZdravotnaPoist As tZdravPoistovna
    Get
      Return _zdravotnaPoist
    End Get
    Set(ByVal value As tZdravPoistovna)
      SetPropertyValue("ZdravotnaPoist", _zdravotnaPoist, value)
    End Set
  End Property

  ''' <summary>
  ''' Parent employee row, the owning side of the "Zamestnanec-Parametre" association. It is
  ''' excluded from propagation, since copying it would move later rows to another employee.
  ''' </summary>
  Private _rodic As tPamKmen : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "Rodic", "Rodič"), Association("Zamestnanec-Parametre", GetType(tPamKmen)), ShowInGrid(), Indexed()> Public Property Rodic As tPamKmen
    Get
      Return _rodic
    End Get
    Set(ByVal value As tPamKmen)
      SetPropertyValue("Rodic", _rodic, value)
    End Set
  End Property

  Private _odborovyZvaz As tOdborovyZvaz : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "OdborovyZvaz", "Odborový zväz"), ShowInGrid()> Public Property OdborovyZvaz As tOdborovyZvaz
    Get
      Return _odborovyZvaz
    End Get
    Set(ByVal value As tOdborovyZvaz)
      SetPropertyValue("OdborovyZvaz", _odborovyZvaz, value)
    End Set
  End Property

  ''' <summary>
  ''' Kept out of the visible grid columns by InGrid.Hidden, but it is still persisted and still
  ''' copied forward when changed.
  ''' </summary>
  Private _PrepocitatOdvodyOd As Date : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "PrepocitatOdvodyOd", "Prepočítať odvody od"), ShowInGrid(InGrid.Hidden)> Public Property PrepocitatOdvodyOd As Date
    Get
      Return _PrepocitatOdvodyOd
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("PrepocitatOdvodyOd", _PrepocitatOdvodyOd, value)
    End Set
  End Property

  Private _datumVrateniaOdvodovBPD As Date : <DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "DatumVrateniaOdvodovBPD", "Dátum vrátenia odvodov BPD"), ShowInGrid()> Public Property DatumVrateniaOdvodovBPD As Date
    Get
      Return _datumVrateniaOdvodovBPD
    End Get
    Set(ByVal value As Date)
      SetPropertyValue("DatumVrateniaOdvodovBPD", _datumVrateniaOdvodovBPD, value)
    End Set
  End Property

#End Region

  ''' <summary>
  ''' XPO objects are created inside a unit of work; the given session is passed to the base class
  ''' unchanged.
  ''' </summary>
  Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

#Region "Not Persistent"

  ''' <summary>
  ''' A free join over all tPamKmenParametre rows, where ^ refers to this row. The count includes
  ''' this row itself, hence the minus one. For example, three rows for the same employee in 3/2023
  ''' each show 2, and a row with no twin shows 0.
  ''' </summary>
  <PersistentAlias("[<tPamKmenParametre>][^.Rodic.Oid = Rodic.Oid And ^.Mesiac = Mesiac And ^.Rok = Rok].Count() - 1"), DXDisplayName(GetType(tPamKmenParametre), "EcoSunDataRes", "PocetDuplicit", "Počet duplicitných parametrov"), ShowInGrid()>
  Public ReadOnly Property PocetDuplicit As Integer
    Get
      ' EvaluateAlias computes the alias expression against this object's session, so the value
      ' reflects the current data when the getter runs.
      Return CInt(EvaluateAlias("PocetDuplicit"))
    End Get
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  ''' <summary>
  ''' Inherits the base field helpers from tKmen.FieldsClass. GetNestedName prefixes each name with
  ''' the path this instance was built with. Properties that return a FieldsClass rather than a
  ''' plain OperandProperty allow further dotted navigation.
  ''' </summary>
  Public Class FieldsClass
    Inherits tKmen.FieldsClass
    Public Sub New()
    End Sub
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub
    Public Const ZdravotnyStavFieldName As String = "ZdravotnyStav"
    Public ReadOnly Property ZdravotnyStav As OperandProperty
      Get
        Return New tPamKmenParametre.FieldsClass(GetNestedName(tPamKmenParametre.FieldsClass.ZdravotnyStavFieldName))
      End Get
    End Property

    Public Const ZdravotnyStavOdFieldName As String = "ZdravotnyStavOd"
    Public ReadOnly Property ZdravotnyStavOd As OperandProperty
      Get
        Return New tPamKmenParametre.FieldsClass(GetNestedName(tPamKmenParametre.FieldsClass.ZdravotnyStavOdFieldName))
      End Get
    End Property

    Public Const ZdravotnaPoistFieldName As String = "ZdravotnaPoist"
    Public ReadOnly Property ZdravotnaPoist As OperandProperty
      Get
        Return New tPamKmenParametre.FieldsClass(GetNestedName(tPamKmenParametre.FieldsClass.ZdravotnaPoistFieldName))
      End Get
    End Property

    Public Const ZamestnanecStatutar50percFieldName As String = "ZamestnanecStatutar50perc"
    Public ReadOnly Property ZamestnanecStatutar50perc As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(tPamKmenParametre.FieldsClass.ZamestnanecStatutar50percFieldName))
      End Get
    End Property

    Public Const DochodcaZrazkyFieldName As String = "DochodcaZrazky"
    Public ReadOnly Property DochodcaZrazky As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(tPamKmenParametre.FieldsClass.DochodcaZrazkyFieldName))
      End Get
    End Property

    Public Const RodicFieldName As String = "Rodic"
    Public ReadOnly Property Rodic As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(tPamKmenParametre.FieldsClass.RodicFieldName))
      End Get
    End Property

    Public Const OdborovyZvazFieldName As String = "OdborovyZvaz"
    Public ReadOnly Property OdborovyZvaz As tOdborovyZvaz.FieldsClass
      Get
        ' Returning the other class's FieldsClass lets callers write criteria such as
        ' OdborovyZvaz.<field> without spelling out the path.
        Return New tOdborovyZvaz.FieldsClass(GetNestedName(tPamKmenParametre.FieldsClass.OdborovyZvazFieldName))
      End Get
    End Property

    Public Const PrepocitatOdvodyOdFieldName As String = "PrepocitatOdvodyOd"
    Public ReadOnly Property PrepocitatOdvodyOd As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(tPamKmenParametre.FieldsClass.PrepocitatOdvodyOdFieldName))
      End Get
    End Property

  End Class

  ''' <summary>
  ''' Created lazily on first access and then reused for every later call.
  ''' </summary>
  Public Shared ReadOnly Property Fields() As FieldsClass
    Get
      If ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property
  Private Shared _Fields As FieldsClass

  ''' <summary>
  ''' Runs on every property change, including XPO's internal ones. The base call comes first so
  ''' that normal change tracking happens even when the code below exits early.
  ''' </summary>
  Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)
    ' Both flags gate the forward copy as well as the file log. When global logging is off, later
    ' months are not updated either.
    If AplikacnaLogikaVypnuta Then Exit Sub
    If Not GlobalData.WriteLogGlobal Then Exit Sub
    ' Collects labels such as "5/2023" for each later row whose value gets overwritten.
    Dim povodneMesiaceRoky As New List(Of String)
    ' Members that must never be copied: concurrency and audit columns, identity, the deletion
    ' marker, and the period and parent keys. Copying Mesiac, Rok, Rodic or Od would relabel every
    ' later row as this one's period or employee.
    Dim novePolePoZmeneParam As New List(Of String)
    novePolePoZmeneParam.Add("OptimisticLockField")
    novePolePoZmeneParam.Add("OptimisticLockFieldInDataLayer")
    novePolePoZmeneParam.Add("LogDatumVytvorenia")
    novePolePoZmeneParam.Add("LogDatumZmeny")
    novePolePoZmeneParam.Add("LogVytvorilLogin")
    novePolePoZmeneParam.Add("LogZmenilLogin")
    novePolePoZmeneParam.Add("PlatnostOd")
    novePolePoZmeneParam.Add("Oid")
    novePolePoZmeneParam.Add("GCRecord")
    novePolePoZmeneParam.Add("Mesiac")
    novePolePoZmeneParam.Add("Rok")
    novePolePoZmeneParam.Add("Rodic")
    novePolePoZmeneParam.Add("Od")
    If novePolePoZmeneParam.Contains(propertyName) Or oAplikaciaData Is Nothing Then Exit Sub

    ' The file log needs a logged-in user, but the forward copy below runs whether or not one
    ' exists.
    If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
      Dim sPath As String = oAplikaciaData.Cesty.UsersDir("TimeParameters", False, oAplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
      ' The file is opened in append mode. Each entry is the timestamp, Oid, property name, old
      ' value and new value, separated by five spaces, with null values written as empty text.
      If Subory.AdresarKontrolaVytvor(sPath, True) Then
        Dim mySW As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(System.IO.Path.Combine(sPath, "ZoznamPoliPoZmeneParametrov.txt"), True)
        mySW.Write(Now.ToString & "     " & Oid.ToString & "     " & propertyName & "     " & If(oldValue Is Nothing, Nothing, oldValue.ToString) & "     " & If(newValue Is Nothing, Nothing, newValue.ToString))
        mySW.WriteLine()
        mySW.Close()
      End If
    End If

    'nech sa podla parametrov od daneho mesiaca a smerom vpred zmenia zmeny 
    ' vyhladat vsetky riadky, ktore su neskorsie ako to, ktore sa prave uklada - to ktore sa prave ulozilo, v objete
    Dim sortColFilter As New SortingCollection
    ' Sorted newest first, by Rok and then Mesiac, so the latest period is updated first.
    sortColFilter.Add(New SortProperty("Rok", DevExpress.Xpo.DB.SortingDirection.Descending))
    sortColFilter.Add(New SortProperty("Mesiac", DevExpress.Xpo.DB.SortingDirection.Descending))

    ' Positional parameters fill the placeholders in order. For a row at 3/2023, the filter
    ' matches 5/2023, 12/2023 and 1/2024 of the same employee, but not 2/2023 or other rows at
    ' 3/2023. The query runs in this object's own Uow, so changes stay in the same transaction.
    Dim collection1 As XPCollectionSun = New XPCollectionSun(Uow, GetType(tPamKmenParametre), CriteriaOperator.Parse("((Mesiac > ? And Rok = ?) Or Rok > ?) And Rodic = ?", Mesiac, Rok, Rok, Rodic))
    collection1.Sorting = sortColFilter
    For Each k As tPamKmenParametre In collection1
      ' Values are compared by their string form, and ?. makes a null on either side compare as
      ' Nothing. Writing to k raises k's own OnChanged, which tries to copy to rows after k. Those
      ' rows already hold the value by then, so this check stops the cascade from rewriting them
      ' again.
      If k.GetMemberValue(propertyName)?.ToString <> newValue?.ToString Then
        k.SetMemberValue(propertyName, newValue)
        povodneMesiaceRoky.Add(k.Mesiac.ToString & "/" & k.Rok.ToString)
      End If
    Next

  End Sub


#End Region

End Class
