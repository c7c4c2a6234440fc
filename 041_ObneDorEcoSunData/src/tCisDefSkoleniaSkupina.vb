' Defines a group record with a code of up to 20 characters and a name of up to 250, attached to a
' training definition. The "CisDefiniciaSkolenia-Skupina" association links it to
' tCisDefiniciaSkolenia.Skupiny, which is the owning side. It follows the pattern of
' tCisDefSkoleniaDruh: the constructor registers and initializes a validator, setters go through
' SetPropertyValue, and a shared FieldsClass supplies criteria operands. The validator's single
' rule fails while Kod is Nothing.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Číselník definície skupina školenia VTZ
''' </summary>    
<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Skupina definície školenia", "Skupiny definície školenia")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tCisDefSkoleniaSkupina
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type '    Form na editáciu objektu
    <NonPersistent> Public Shared GridForm As Type '    Grid formulár

    ''' <summary>
    ''' Kod is the only member the validator checks; Nazov may stay Nothing.
    ''' </summary>
    Private _kod As String
    Private _nazov As String
    Private _definiciaSkolenia As tCisDefiniciaSkolenia
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)

      ' A fresh validator is built for every new object, and the instance returned by
      ' PridajValidator is the one initialized.
      Dim PersValid As ValidatorBase = ValidatorGlobal.PridajValidator(New tCisDefSkoleniaSkupinaValidator())

      InitValidator(PersValid)

    End Sub

    ''' <summary>
    ''' Size(20) sets the mapped column length; this class itself does no length check before
    ''' saving.
    ''' </summary>
    <Size(20)> <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefSkoleniaSkupina), "EcoSunDataRes", "Kod", "Kód skupiny")> Public Property Kod As String
      Get
        Return _kod
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Kod), _kod, value)
      End Set
    End Property

    <Size(250)> <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefSkoleniaSkupina), "EcoSunDataRes", "Nazov", "Názov skupiny")> Public Property Nazov As String
      Get
        Return _nazov
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
      End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
      Get
        ' Nazov is not validated, so LogString can be Nothing.
        Return Nazov
      End Get
    End Property

#Region "Associations"
    <Association("CisDefiniciaSkolenia-Skupina", GetType(tCisDefiniciaSkolenia))> Public Property DefiniciaSkolenia As tCisDefiniciaSkolenia
      Get
        Return _definiciaSkolenia
      End Get
      Set(value As tCisDefiniciaSkolenia)
        ' Because of the association name, assigning a definition here adds the group to that
        ' definition's Skupiny collection. Reassigning the reference moves the group from one
        ' definition's collection to another's.
        SetPropertyValue(Of tCisDefiniciaSkolenia)(NameOf(DefiniciaSkolenia), _definiciaSkolenia, value)
      End Set
    End Property
#End Region

#Region "Fields class"

    Public Overloads Shared ReadOnly Property Fields As FieldsClass
      Get
        ' The FieldsClass is created on first access and then shared by every caller of Fields.
        If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
        Return _Fields
      End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const KodFieldName As String = "Kod"
        Public Const NazovFieldName As String = "Nazov"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod() As OperandProperty
            Get
                ' Each read builds a new operand through GetNestedName, so when this FieldsClass
                ' is reached under a parent path such as Skupiny, the name comes out qualified by
                ' that path.
                Return New OperandProperty(GetNestedName(KodFieldName))
            End Get
        End Property

        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property DefiniciaSkolenia() As tCisDefiniciaSkolenia.FieldsClass
            Get
                Return New tCisDefiniciaSkolenia.FieldsClass(GetNestedName(NameOf(DefiniciaSkolenia)))
            End Get
        End Property

    End Class

#End Region

End Class

#Region "Validacia"
Public Class tCisDefSkoleniaSkupinaValidator
  Inherits ValidatorBase

  Public Sub New()

  End Sub

  Public Overrides Sub Init()
    MyBase.Init()

    PridajPravidlo(New ValidaciaKodSkupiny, Me)

  End Sub

  Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
    Return MyBase.NovyZaznam(BussinessObjekt)
  End Function

  Public Class ValidaciaKodSkupiny
    Inherits ValidacnePravidlo

    Public Sub New()
      ' This rule is registered under the bare property name, without the "!" suffix that the kind
      ' rule uses.
      PropertyName = NameOf(tCisDefSkoleniaSkupina.Kod)
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Kód skupiny oprávnenia musí byť zadaný"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      ' The default is reset first so a failure always carries the Critical severity, even after
      ' an earlier success set it to None.
      NastavDefaultChybu()

      Dim def As tCisDefSkoleniaSkupina

      ' This is an implicit conversion, so an object of another type throws InvalidCastException
      ' instead of failing validation.
      def = BussinessObjekt

      ' Only Nothing fails: an empty string is a non-Nothing value and passes.
      If def.Kod Is Nothing Then
        Return False
      Else
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
        Return True
      End If

    End Function

  End Class


End Class

#End Region
