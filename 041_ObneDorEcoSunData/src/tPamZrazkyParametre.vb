' Holds deduction parameters as a persistent record whose validity period comes from
' XpoEcoSunPlatnyOd, and checks tPamZrazky records before they are saved. Every property setter
' goes through SetPropertyValue, so the owning UnitOfWorkEcoSun tracks changes. The shared Fields
' object lets callers build filter criteria from property paths instead of string literals.
' tPamZrazkyValidator registers its one rule in Init after the base setup. That rule resets its
' message and error type at the start of every Validacia call, so an earlier object's result never
' carries over.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Parametre pre výpočet zrážky. Nastavuje sa v strome - Nastavenia \ Personalistika a mzdy \ Parametre
''' </summary>
<NazovTabulky("Zrážky parametre", "Zrážky parametre")>
<Aplikacia(eAplikaciaTyp.PAM)>
Public Class tPamZrazkyParametre
  Inherits XpoEcoSunPlatnyOd

  ''' <summary>
  ''' These are Shared, so one form type serves every instance, and NonPersistent keeps XPO from
  ''' mapping them.
  ''' </summary>
  <NonPersistent()>
  Public Shared EditForm As Type
  <NonPersistent()>
  Public Shared GridForm As Type

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _DocasnePozastavene As Boolean


  <DXDisplayName(GetType(tPamZrazkyParametre), "EcoSunDataRes", "DocasnePozastavene", "Dočasne pozastavené")>
  Public Property DocasnePozastavene As Boolean
    Get
      Return _DocasnePozastavene
    End Get
    Set(ByVal value As Boolean)
      ' SetPropertyValue stores the value and raises the change notification that XPO needs in
      ' order to save it. Assigning the field directly would skip both.
      SetPropertyValue("DocasnePozastavene", _DocasnePozastavene, value)
    End Set
  End Property

  Private _zrazkaAktualnyMesiac As Decimal
  ''' <summary>
  ''' Z položky - Nastavenia \ Osobné náklady a odvody \ Hromadná zmena
  ''' </summary>
  <DXDisplayName(GetType(tPamZrazkyParametre), "EcoSunDataRes", "ZrazkaAktualnyMesiac", "Zrážka aktuálny mesiac")>
  Public Property ZrazkaAktualnyMesiac As Decimal
    Get
      Return _zrazkaAktualnyMesiac
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("ZrazkaAktualnyMesiac", _zrazkaAktualnyMesiac, value)
    End Set
  End Property

  Private _rodic As Guid

  ''' <summary>
  ''' Indexed asks XPO for a database index on this column. ShowInGrid keeps the raw Guid out of
  ''' grid views.
  ''' </summary>
  <Indexed()>
  <ShowInGrid(InGrid.Never)>
  Public Property Rodic() As Guid
    Get
      Return _rodic
    End Get
    Set(ByVal value As Guid)
      SetPropertyValue("Rodic", _rodic, value)
    End Set
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  Private Shared _Fields As FieldsClass

  ''' <summary>
  ''' The Fields object is created on first access and reused after that. The root instance has no
  ''' prefix, so its paths are plain property names.
  ''' </summary>
  Public Shared ReadOnly Property Fields As FieldsClass
    Get
      If ReferenceEquals(_Fields, Nothing) Then
        _Fields = New FieldsClass()
      End If
      Return _Fields
    End Get
  End Property

  Public Class FieldsClass
    Inherits XPObjectBase.FieldsClass

    Public Const DocasnePozastaveneFieldName As String = "DocasnePozastavene"


    Public Sub New()

    End Sub
    Public Sub New(ByVal propertyName As String)
      MyBase.New(propertyName)
    End Sub

    ''' <summary>
    ''' Builds a new criteria operand on each call. GetNestedName adds this FieldsClass's prefix, so
    ''' an instance built with "A" yields "A.DocasnePozastavene".
    ''' </summary>
    Public ReadOnly Property DocasnePozastavene As OperandProperty
      Get
        Return New OperandProperty(GetNestedName(DocasnePozastaveneFieldName))

      End Get
    End Property

  End Class

End Class

Public Class tPamZrazkyValidator
  Inherits ValidatorBase

  Public Overrides Sub Init()
    MyBase.Init()

    PridajPravidlo(New ValidaciaDlznaSuma, Me)

  End Sub

  Public Class ValidaciaDlznaSuma
    Inherits ValidacnePravidlo

    Sub New()
      ' Binds the rule to DlznaSuma through the tPamZrazky Fields helper, so the name follows the
      ' property.
      PropertyName = tPamZrazky.Fields.DlznaSuma.PropertyName
    End Sub


    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Čiastka musí byť väčšia ako nula!"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
      ' Resetting first restores Sprava and Critical. Without it, a failure after an earlier
      ' success would keep ErrorType.None.
      NastavDefaultChybu()
      Dim zrazka = DirectCast(BussinessObjekt, tPamZrazky)
      ' Only exactly zero fails; 150 or -20 passes. DirectCast throws InvalidCastException if the
      ' object is not a tPamZrazky.
      If (zrazka.DlznaSuma = 0) Then
        Return False
      End If
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
      Return True
    End Function
  End Class
End Class
