' Defines a monthly parameter record belonging to a tKmen parent, keyed by Rok and Mesiac, and
' carries edits forward in time. When a tracked property changes, OnChanged appends a line to a
' per-user text log and copies the new value to every later record of the same Rodic. It then
' tells the user in a message box which periods it changed. PocetDuplicit counts the other records
' that share the same parent and period. Fields exposes criteria operands for building queries on
' this type.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Evidencia aktualizacii parametrov kmena
''' </summary>
<NazovTabulky("KmenParametre", "KmenParametre")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<Aplikacia(eAplikaciaTyp.KmenSE)>
<Aplikacia(eAplikaciaTyp.KmenSG)>
<Aplikacia(eAplikaciaTyp.SunEnergy)>
Public Class tKmenParametre
  Inherits XpoEcoSunPlatnyOd

#Region " Nonpersistent properties (EditForm, GridForm...) "
  ''' <summary>
  ''' Definuje editacny formular objektu
  ''' </summary>
  ''' <remarks>Potomok by mal v definicii nahradit definiciu tejto premennej</remarks>
  <NonPersistent> Public Shared EditForm As Type

  ''' <summary>
  ''' Definuje grid formular objektu
  ''' </summary>
  ''' <remarks>Potomok by mal v definicii nahradit definiciu tejto premennej</remarks>
  <NonPersistent> Public Shared GridForm As Type
#End Region


  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
    'This constructor is used when an object is loaded from a persistent storage.
    'Do not place any code here or place it only when needed.
  End Sub

#Region " FIELDS "
  Private _rok As Integer
  Private _mesiac As Integer
  Private _rodic As tKmen
  Private _rodinnyStav As tRodinnyStav

#End Region

  <ShowInGrid(InGrid.Zobrazit)>
  <IndexedAttribute()>
  <DXDisplayName(GetType(tKmenParametre), "EcoSunDataRes", "Rok", "Rok")>
  Public Property Rok As Integer
    Get
      Return _rok
    End Get
    Set(value As Integer)
      SetPropertyValue(NameOf(Rok), _rok, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <IndexedAttribute>
  <DXDisplayName(GetType(tKmenParametre), "EcoSunDataRes", "Mesiac", "Mesiac")>
  Public Property Mesiac As Integer
    Get
      Return _mesiac
    End Get
    Set(value As Integer)
      SetPropertyValue(NameOf(Mesiac), _mesiac, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tKmenParametre), "EcoSunDataRes", "Rodic", "Rodič")>
  <IndexedAttribute()>
  <AssociationAttribute("Kmen-Parametre", GetType(tKmen))>
  Public Property Rodic As tKmen
    Get
      Return _rodic
    End Get
    Set(value As tKmen)
      SetPropertyValue(NameOf(Rodic), _rodic, value)
    End Set
  End Property

  <DXDisplayName(GetType(tKmenParametre), "EcoSunDataRes", "RodinnyStav", "Rodinný stav")>
  Public Property RodinnyStav As tRodinnyStav
    Get
      Return _rodinnyStav
    End Get
    Set(value As tRodinnyStav)
      SetPropertyValue(NameOf(RodinnyStav), _rodinnyStav, value)
    End Set
  End Property

  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tKmenParametre), "EcoSunDataRes", "PocetDuplicit", "Počet duplicitných parametrov")>
  <PersistentAlias("[<tKmenParametre>][^.Rodic.Oid = Rodic.Oid And ^.Mesiac = Mesiac And ^.Rok = Rok].Count() - 1")>
  Public ReadOnly Property PocetDuplicit As Integer
    Get
      ' Evaluates the PersistentAlias, which counts all tKmenParametre with the same Rodic, Mesiac
      ' and Rok and subtracts one for this record. For example, two records for 5/2024 under one
      ' parent each show 1, and a unique record shows 0.
      Return EvaluateAlias("PocetDuplicit")
    End Get
  End Property

  Private Shared _Fields As FieldsClass

  Public Shared Shadows ReadOnly Property Fields As FieldsClass
    Get
      ' The instance is created lazily on first access and shared by the whole type. It shadows
      ' the base Fields, so criteria see this class's operands.
      If Object.ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass
      End If
      Return _Fields
    End Get
  End Property

  Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)

    If Me.AplikacnaLogikaVypnuta = True Then Return
    If GlobalData.WriteLogGlobal = False Then Return
    Dim sZoznamUzivatelovUpdatovanychPoli As List(Of String) = New List(Of String)
    ' Propagation is skipped when application logic is off or global logging is off. It is also
    ' skipped for bookkeeping fields and for the key fields Mesiac, Rok and Rodic, so changing a
    ' record's period or parent is never copied to other periods.
    Dim PoleVylucenePreUpdate As List(Of String) = New List(Of String) From {"OptimisticLockField", "OptimisticLockFieldInDataLayer", "LogDatumVytvorenia", "LogDatumZmeny", "LogVytvorilLogin", "LogZmenilLogin", "PlatnostOd", "Oid", "GCRecord", "Mesiac", "Rok", "Rodic"}
    If PoleVylucenePreUpdate.Contains(propertyName) = True Then Return
    If oAplikaciaData Is Nothing Then Return
    If oAplikaciaData.AktualnyUzivatel Is Nothing = False Then
      ' Appends, rather than overwrites, one line per change to ZoznamPoliPoZmeneParametrov.txt in
      ' the user's TimeParameters folder. The line is written only when that folder exists or can
      ' be created. Its fields are timestamp, Oid, property name, old value and new value,
      ' separated by five spaces.
      Dim sCestaAdresaraZmenenychUdajovUzivatel As String = oAplikaciaData.Cesty.UsersDir("TimeParameters", False, oAplikaciaData.AktualnyUzivatel.LoginMeno)
      If Subory.AdresarKontrolaVytvor(sCestaAdresaraZmenenychUdajovUzivatel) = True Then
        Dim oFileZmenKmenoveParametre As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(System.IO.Path.Combine(sCestaAdresaraZmenenychUdajovUzivatel, "ZoznamPoliPoZmeneParametrov.txt"), True)
        oFileZmenKmenoveParametre.Write(DateAndTime.Now.ToString + "     " + Oid.ToString + "     " + propertyName + "     " + oldValue?.ToString + "     " + newValue?.ToString())
        oFileZmenKmenoveParametre.WriteLine()
        oFileZmenKmenoveParametre.Close()
      End If
    End If
    ' Later periods are processed newest first. Setting a value on a later record fires that
    ' record's own OnChanged. Because all of that record's successors are already updated, the
    ' nested call finds no differing value, lists nothing and shows no message.
    Dim sortedProps As New SortingCollection
    sortedProps.Add(New SortProperty("Rok", DevExpress.Xpo.DB.SortingDirection.Descending))
    sortedProps.Add(New SortProperty("Mesiac", DevExpress.Xpo.DB.SortingDirection.Descending))
    ' Selects records of the same Rodic that lie strictly after this one. For example, from 3/2024
    ' it matches 7/2024 and 1/2025, but not 3/2024 itself, 2/2024 or 12/2023.
    Dim oKmenovyParameterNasledujuci As XPCollectionSun = New XPCollectionSun(Uow, GetType(tKmenParametre), CriteriaOperator.Parse("((Mesiac > ? And Rok = ?) Or Rok > ?) And Rodic = ?", Mesiac, Rok, Rok, Rodic))
    oKmenovyParameterNasledujuci.Sorting = sortedProps
    For Each oKmenovyParameterPlatnostPravidla As tKmenParametre In oKmenovyParameterNasledujuci
      ' Values are compared by their string form, so a later record that already holds the new
      ' value is left alone and not listed. With the newest-first order the message reads, for
      ' example, '1/2025,7/2024'.
      If oKmenovyParameterPlatnostPravidla.GetMemberValue(propertyName)?.ToString <> newValue?.ToString Then
        oKmenovyParameterPlatnostPravidla.SetMemberValue(propertyName, newValue)
        sZoznamUzivatelovUpdatovanychPoli.Add(oKmenovyParameterPlatnostPravidla.Mesiac.ToString + "/" + oKmenovyParameterPlatnostPravidla.Rok.ToString)
      End If
    Next
    If sZoznamUzivatelovUpdatovanychPoli.Count > 0 Then MsgBox($"Parameter s názvom '{propertyName}' bol zmenený na obdobiach '{Join(sZoznamUzivatelovUpdatovanychPoli.ToArray, ",")}'", MsgBoxStyle.OkOnly, "Informácia")
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      Return $""
    End Get
  End Property

  ''' <summary>
  ''' Criteria operand helper that inherits tOsoba.FieldsClass. Each property access returns a new
  ''' operand for the named field, built via GetNestedName.
  ''' </summary>
  Public Shadows Class FieldsClass
    Inherits tOsoba.FieldsClass
    Public Sub New()
    End Sub

    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    Public Const RodinnyStavFieldName = "RodinnyStav"
    Public ReadOnly Property RodinnyStav As OperandProperty
      Get
        Return New FieldsClass(GetNestedName(RodinnyStavFieldName))
      End Get
    End Property
    Public Const RodicFieldName = "Rodic"
    Public ReadOnly Property Rodic As OperandProperty
      Get
        Return New FieldsClass(GetNestedName(RodicFieldName))
      End Get
    End Property

  End Class
End Class
