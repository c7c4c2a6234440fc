Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Číselník článok normy
''' </summary>    
<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Článok CYREZA", "Články CYREZA")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tClanokCYREZA
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type '    Form na editáciu objektu
    <NonPersistent> Public Shared GridForm As Type '    Grid formulár

    Private _oznacenie As String
    Private _normaCYREZA As tNormaCYREZA

    ''' <summary>
    ''' This constructor registers no validator, so Oznacenie may be saved empty.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
      MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The column holds at most 50 characters.
    ''' </summary>
    <ShowInGrid(InGrid.default)> <Size(50)> <DXDisplayName(GetType(tClanokCYREZA), "EcoSunDataRes", "Oznacenie", "Označenie")> Public Property Oznacenie As String
      Get
        Return _oznacenie
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Oznacenie), _oznacenie, value)
      End Set
    End Property
    Public Overrides ReadOnly Property LogString As String
      Get
        ' Returns Nothing while Oznacenie is unset.
        Return Oznacenie
      End Get
    End Property


#Region "Associations"
    <Association("NormaCYREZA-Clanky", GetType(tNormaCYREZA))> Public Property NormaCYREZA As tNormaCYREZA
      Get
        ' XPO pairs this reference with a collection on tNormaCYREZA by the name "NormaCYREZA-Clanky".
        ' Renaming it on one side only breaks that pairing.
        Return _normaCYREZA
      End Get
      Set(value As tNormaCYREZA)
        SetPropertyValue(Of tNormaCYREZA)(NameOf(NormaCYREZA), _normaCYREZA, value)
      End Set
    End Property
#End Region

    ' Field names for criteria and bindings (EditCisDruhNedostatku binds its article lookup by Oznacenie).
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
      Get
        If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
        Return _Fields
      End Get
    End Property

    Public Class FieldsClass
      Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

      Public Sub New()
      End Sub
      Public Sub New(ByVal propertyName As String)
        MyBase.New(propertyName)
      End Sub

      Public ReadOnly Property Oznacenie As DevExpress.Data.Filtering.OperandProperty
        Get
          Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Oznacenie"))
        End Get
      End Property
    End Class

End Class
