' Defines a lookup record that ties a training kind (tDruhSkolenia) to a training definition
' (tCisDefiniciaSkolenia), with an interval and a Mierka value. A companion validator holds one
' rule, and that rule fails while no kind is set. Each new object registers that validator through
' ValidatorGlobal and initializes it on itself. Every setter goes through SetPropertyValue so XPO
' tracks the change. The DefiniciaSkolenia reference is the child end of the association whose
' owning collection is tCisDefiniciaSkolenia.DruhySkoleni, and the nested FieldsClass, reached
' through the shared Fields property, supplies criteria operands.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Číselník definície druh školenia VTZ
''' </summary>    
<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Druh definície školenia", "Druhy definície školenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tCisDefSkoleniaDruh
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by every instance and not assigned anywhere in this class, so it stays Nothing until
    ''' something outside sets it.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type '    Form na editáciu objektu
    <NonPersistent> Public Shared GridForm As Type '    Grid formulár

    Private _druhSkolenia As tDruhSkolenia
    Private _interval As Integer
    Private _mierka As eMierka
    Private _definiciaSkolenia As tCisDefiniciaSkolenia
    ''' <summary>
    ''' Backing cache for the shared Fields property; it is created on first read and then reused by
    ''' all callers.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)

      ' Every constructed object creates a fresh validator and passes it to PridajValidator; the
      ' object returned by that call is the one that gets initialized.
      Dim PersValid As ValidatorBase = ValidatorGlobal.PridajValidator(New tCisDefSkoleniaDruhValidator())

      InitValidator(PersValid)

    End Sub

    <Persistent><ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefSkoleniaDruh), "EcoSunDataRes", "DruhSkolenia", "Druh školenia")> Public Property DruhSkolenia As tDruhSkolenia
      Get
        Return _druhSkolenia
      End Get
      Set(value As tDruhSkolenia)
        ' SetPropertyValue stores the value in the backing field under the given name, so the
        ' NameOf string must match the property for XPO change tracking to work.
        SetPropertyValue(Of tDruhSkolenia)(NameOf(DruhSkolenia), _druhSkolenia, value)
      End Set
    End Property

    <Persistent><ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefSkoleniaDruh), "EcoSunDataRes", "Interval", "Interval školenia")> Public Property Interval As Integer
      Get
        Return _interval
      End Get
      Set(value As Integer)
        ' No range check exists here, so zero and negative intervals are accepted as they are.
        SetPropertyValue(Of Integer)(NameOf(Interval), _interval, value)
      End Set
    End Property

    <Persistent><ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "Mierka", "Mierka")> Public Property Mierka As eMierka
      Get
        Return _mierka
      End Get
      Set(value As eMierka)
        SetPropertyValue(Of eMierka)(NameOf(Mierka), _mierka, value)
      End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
      Get
        ' An empty string means these records add no text wherever the base class reads LogString.
        Return String.Empty
      End Get
    End Property

#Region "Associations"
    ''<summary>Collection of tCisDefiniciaSkolenia.</summary>
    <Association("CisDefiniciaSkolenia-DruhSkolenia", GetType(tCisDefiniciaSkolenia))> Public Property DefiniciaSkolenia As tCisDefiniciaSkolenia
      Get
        Return _definiciaSkolenia
      End Get
      Set(value As tCisDefiniciaSkolenia)
        ' The association name must stay identical to the one on
        ' tCisDefiniciaSkolenia.DruhySkoleni; setting this reference is what places the record in
        ' that owner's collection.
        SetPropertyValue(Of tCisDefiniciaSkolenia)(NameOf(DefiniciaSkolenia), _definiciaSkolenia, value)
      End Set
    End Property
#End Region

#Region "Fields class"

    Public Overloads Shared ReadOnly Property Fields As FieldsClass
      Get
        If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
        Return _Fields
      End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const DruhSkoleniaFieldName As String = "DruhSkolenia"
        Public Const IntervalFieldName As String = "Interval"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Nested accessors built on an instance made with this constructor produce names qualified
        ''' by the given path, which is how tCisDefiniciaSkolenia.Fields.DruhySkoleni reaches these
        ''' fields.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhSkolenia() As tDruhSkolenia.FieldsClass
            Get
                ' Returns the kind's own FieldsClass rather than a single operand, so a criterion
                ' can reach into tDruhSkolenia members; a new instance is built on each read.
                Return New tDruhSkolenia.FieldsClass(GetNestedName(DruhSkoleniaFieldName))
            End Get
        End Property

        Public ReadOnly Property Interval() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(IntervalFieldName))
            End Get
        End Property

        ''<summary>Collection of tCisDefiniciaSkolenia.</summary>
        Public ReadOnly Property DefiniciaSkolenia() As tCisDefiniciaSkolenia.FieldsClass
            Get
                Return New tCisDefiniciaSkolenia.FieldsClass(GetNestedName(NameOf(DefiniciaSkolenia)))
            End Get
        End Property

    End Class

#End Region

End Class

#Region "Validacia"
Public Class tCisDefSkoleniaDruhValidator
  Inherits ValidatorBase

  Public Sub New()

  End Sub

  Public Overrides Sub Init()
    MyBase.Init()

    PridajPravidlo(New ValidaciaDruhSkolenia, Me)

  End Sub

  Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
    Return MyBase.NovyZaznam(BussinessObjekt)
  End Function

  Public Class ValidaciaDruhSkolenia
    Inherits ValidacnePravidlo

    Public Sub New()
      ' The rule is registered under "DruhSkolenia!" rather than the bare property name, so
      ' anything that looks the rule up by name must use that suffixed form.
      PropertyName = NameOf(tCisDefSkoleniaDruh.DruhSkolenia) & "!"
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Druh školenia musí byť zadaný"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      ' The default is reset before every check because a previous successful run leaves TypChyby
      ' at None, and a later failure would otherwise report no severity.
      NastavDefaultChybu()

      Dim def As tCisDefSkoleniaDruh

      ' This is an implicit narrowing conversion, so any object that is not a tCisDefSkoleniaDruh
      ' throws InvalidCastException here instead of returning False.
      def = BussinessObjekt

      ' Only a missing reference fails; which kind is chosen is not checked.
      If def.DruhSkolenia Is Nothing Then
        Return False

      Else
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
        Return True
      End If

    End Function

  End Class

End Class

#End Region
