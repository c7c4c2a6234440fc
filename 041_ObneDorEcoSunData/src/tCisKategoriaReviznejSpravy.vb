' Defines a revision report category lookup holding a VTZ kind, an equipment type code and a name
' of at most 60 characters. Unlike the training lookups in this document, its constructor
' registers no validator, so nothing here makes any field required. A lazily created shared
' FieldsClass provides a criteria operand for each property, including LogString.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports System.ComponentModel.DataAnnotations.Schema

''' <summary>
''' Číselník definície kategoria revíznej správy VTZ
''' </summary>    
<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Kategória revíznej správy", "Kategórie revíznej správy")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tCisKategoriaReviznejSpravy
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type '    Form na editáciu objektu
    <NonPersistent> Public Shared GridForm As Type '    Grid formulár

    Private _druhVtz As EnumDruhVTZ
    Private _typZariadeniaElektricke As EnumTypCiselnika
    Private _nazov As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
      ' No validator is attached, so any combination of values, including a Nothing name, can be
      ' saved as far as this class is concerned.
      MyBase.New(session)


    End Sub

    <Persistent><ShowInGrid(InGrid.All)> <DXDisplayName(GetType(tCisDefiniciePrehliadky), "EcoSunDataRes", "DruhVtz", "Druh Vtz")> Public Property DruhVtz As EnumDruhVTZ
      Get
        Return _druhVtz
      End Get
      Set(value As EnumDruhVTZ)
        SetPropertyValue(Of EnumDruhVTZ)(NameOf(DruhVtz), _druhVtz, value)
      End Set
    End Property

    ''' <summary>
    ''' This property has no attributes, so no ShowInGrid setting is declared for it. XPO still maps
    ''' it because it is a public read-write property.
    ''' </summary>
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
      Get
        Return _typZariadeniaElektricke
      End Get
      Set(value As EnumTypCiselnika)
        SetPropertyValue(Of EnumTypCiselnika)(NameOf(TypZariadeniaElektricke), _typZariadeniaElektricke, value)
      End Set
    End Property

    <Size(60)> <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisKategoriaReviznejSpravy), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov As String
      Get
        Return _nazov
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
      End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
      Get
        ' Returns Nazov, which may be Nothing because no rule requires it.
        Return Nazov
      End Get
    End Property

#Region "Fields class"

    Public Overloads Shared ReadOnly Property Fields As FieldsClass
      Get
        ' The FieldsClass is built on the first read and shared by all later callers.
        If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
        Return _Fields
      End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhVtz() As OperandProperty
            Get
                ' Operand names come from NameOf on the FieldsClass members, which carry the same
                ' names as the entity properties, so the two must be renamed together.
                Return New OperandProperty(GetNestedName(NameOf(DruhVtz)))
            End Get
        End Property

        Public ReadOnly Property TypZariadeniaElektricke() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(TypZariadeniaElektricke)))
            End Get
        End Property

        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Nazov)))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                ' LogString has no backing field and simply returns Nazov; this operand only names
                ' that property.
                Return New OperandProperty(GetNestedName(NameOf(LogString)))
            End Get
        End Property

    End Class

#End Region

End Class
