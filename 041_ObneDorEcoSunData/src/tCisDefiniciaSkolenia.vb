' Defines the training definition lookup itself: a VTZ training flag, a VTZ kind enum, a name, an
' abbreviation and a legal regulation text. It owns two aggregated collections, DruhySkoleni of
' tCisDefSkoleniaDruh and Skupiny of tCisDefSkoleniaSkupina. Each is paired, by association name,
' with the DefiniciaSkolenia reference on the child, so under XPO aggregation the children belong
' to the definition and are deleted with it. The constructor registers a validator whose only rule
' requires Nazov. FieldsClass gives operands for the scalar members and nested FieldsClass
' instances for both collections, so a criterion can walk from a definition into its kinds and
' groups.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Číselník definície školenia VTZ
''' </summary>    
<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Definícia školenia", "Definície školení")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tCisDefiniciaSkolenia
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type '    Form na editáciu objektu
    <NonPersistent> Public Shared GridForm As Type '    Grid formulár

    ''' <summary>
    ''' SkolenieVtz carries no Persistent attribute, but XPO still maps it because it is a public
    ''' read-write property.
    ''' </summary>
    Private _skolenieVtz As Boolean
    Private _druhVtz As EnumDruhVTZ
    Private _nazov As String
    Private _skratka As String
    Private _pravnyPredpis As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)
      ' As in the child lookups, a new validator is created for each object and the instance
      ' returned by PridajValidator is initialized.
      Dim PersValid As ValidatorBase = ValidatorGlobal.PridajValidator(New tCisDefiniciaSkoleniaValidator())

      InitValidator(PersValid)

    End Sub

    <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefiniciaSkolenia), "EcoSunDataRes", "SkolenieVtz", "Školenie VTZ")> Public Property SkolenieVtz As Boolean
      Get
        Return _skolenieVtz
      End Get
      Set(value As Boolean)
        SetPropertyValue(Of Boolean)(NameOf(SkolenieVtz), _skolenieVtz, value)
      End Set
    End Property

    <Persistent><ShowInGrid(InGrid.All)> <DXDisplayName(GetType(tCisDefiniciaSkolenia), "EcoSunDataRes", "DruhVtz", "Druh Vtz")> Public Property DruhVtz As EnumDruhVTZ
      Get
        Return _druhVtz
      End Get
      Set(value As EnumDruhVTZ)
        SetPropertyValue(Of EnumDruhVTZ)(NameOf(DruhVtz), _druhVtz, value)
      End Set
    End Property

    ''' <summary>
    ''' Nazov and Skratka have no Size attribute, so their column length comes from XPO's default
    ''' string mapping rather than from a value set here.
    ''' </summary>
    <Persistent><ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefiniciaSkolenia), "EcoSunDataRes", "Nazov", "Názov školenia")> Public Property Nazov As String
      Get
        Return _nazov
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
      End Set
    End Property

    <Persistent><ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefiniciaSkolenia), "EcoSunDataRes", "Skratka", "Skratka školenia")> Public Property Skratka As String
      Get
        Return _skratka
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Skratka), _skratka, value)
      End Set
    End Property

    ''' <summary>
    ''' Size(100) limits the mapped column for the regulation text; no check in this class enforces
    ''' it before saving.
    ''' </summary>
    <Size(100)> <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisDefiniciaSkolenia), "EcoSunDataRes", "PravnyPredpis", "Právny predpis")> Public Property PravnyPredpis As String
      Get
        Return _pravnyPredpis
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(PravnyPredpis), _pravnyPredpis, value)
      End Set
    End Property


    Public Overrides ReadOnly Property LogString As String
      Get
        ' Returns Nazov, which the validator requires to be non-Nothing.
        Return Nazov
      End Get
    End Property

#Region "Associations"
    '''<summary>Collection of tCisDefSkoleniaDruh.</summary>
    <Aggregated, Association("CisDefiniciaSkolenia-DruhSkolenia", GetType(tCisDefSkoleniaDruh))> Public ReadOnly Property DruhySkoleni As XPCollectionSun
      Get
        ' GetCollection needs this property's own name to find the association member, which is
        ' why NameOf is passed. Members join the collection when a tCisDefSkoleniaDruh gets this
        ' definition as its DefiniciaSkolenia.
        Return CType(GetCollection(NameOf(DruhySkoleni)), XPCollectionSun)
      End Get
    End Property
    ''<summary>Collection of tCisDefSkoleniaSkupina.</summary>
    <Aggregated, Association("CisDefiniciaSkolenia-Skupina", GetType(tCisDefSkoleniaSkupina))> Public ReadOnly Property Skupiny As XPCollectionSun
      Get
        ' Aggregated means that deleting the definition also deletes its groups; the property has
        ' no setter, so the collection itself cannot be replaced.
        Return CType(GetCollection(NameOf(Skupiny)), XPCollectionSun)
      End Get
    End Property
#End Region

#Region "Fields class"

    Public Overloads Shared ReadOnly Property Fields As FieldsClass
      Get
        ' The FieldsClass is created lazily on first read and the same instance is returned to
        ' every later caller.
        If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
        Return _Fields
      End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Only Nazov and Skratka use named constants, so these strings must be kept equal to the
        ''' property names by hand.
        ''' </summary>
        Public Const NazovFieldName As String = "Nazov"
        Public Const SkratkaFieldName As String = "Skratka"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property Skratka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SkratkaFieldName))
            End Get
        End Property

        Public ReadOnly Property DruhVtz() As OperandProperty
            Get
                ' DruhVtz and SkolenieVtz use NameOf, so a property rename carries over to the
                ' operand name automatically.
                Return New OperandProperty(GetNestedName(NameOf(DruhVtz)))
            End Get
        End Property

        Public ReadOnly Property SkolenieVtz() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(SkolenieVtz)))
            End Get
        End Property

        ''<summary>Collection of tCisDefSkoleniaDruh.</summary>
        Public ReadOnly Property DruhySkoleni() As tCisDefSkoleniaDruh.FieldsClass
            Get
                ' Builds the kind FieldsClass under the path DruhySkoleni. For example,
                ' Fields.DruhySkoleni.Interval then names the Interval of the kinds held in this
                ' collection.
                Return New tCisDefSkoleniaDruh.FieldsClass(GetNestedName(NameOf(DruhySkoleni)))
            End Get
        End Property
        ''<summary>Collection of tCisDefSkoleniaSkupina.</summary>
        Public ReadOnly Property Skupiny() As tCisDefSkoleniaSkupina.FieldsClass
            Get
                Return New tCisDefSkoleniaSkupina.FieldsClass(GetNestedName(NameOf(Skupiny)))
            End Get
        End Property

    End Class

#End Region

End Class


#Region "Validacia"
Public Class tCisDefiniciaSkoleniaValidator
  Inherits ValidatorBase

  Public Sub New()

  End Sub

  Public Overrides Sub Init()
    MyBase.Init()

    ' Nazov is the only required member; Skratka, PravnyPredpis and DruhVtz have no rule.
    PridajPravidlo(New ValidaciaNazovDefinicie, Me)

  End Sub

  Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
    Return MyBase.NovyZaznam(BussinessObjekt)
  End Function

  Public Class ValidaciaNazovDefinicie
    Inherits ValidacnePravidlo

    Public Sub New()
      PropertyName = NameOf(tCisDefiniciaSkolenia.Nazov)
    End Sub

    Public Overrides Sub NastavDefaultChybu()
      Sprava = "Názov definície školenia musí byť zadaný"
      TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
    End Sub

    Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
      ' The default is reset before the check so a failure after an earlier success still reports
      ' Critical.
      NastavDefaultChybu()

      Dim def As tCisDefiniciaSkolenia

      ' This is an implicit conversion, so any non-matching object throws InvalidCastException.
      def = BussinessObjekt

      ' Only Nothing fails; an empty Nazov passes this rule.
      If def.Nazov Is Nothing Then
        Return False
      Else
        TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
        Return True
      End If

    End Function

  End Class
End Class

#End Region
