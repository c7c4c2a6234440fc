' A persistent table of Ciastka amounts, tagged by attributes with its application, table names
' and lookup type. The class adds only the decimal Ciastka and takes the rest from
' XpoEcoSunPlatnyOd. Writes go through SetPropertyValue so XPO registers the change. The shared
' Fields object hands out FieldsClass paths for PlatnostOd and Ciastka.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
<Aplikacia(eAplikaciaTyp.PAM)>
<NazovTabulky("Životné munimum", "Životné minimá")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CPS)>
Public Class tZivotneMinimum
  Inherits XpoEcoSunPlatnyOd

  ''' <summary>
  ''' These shared form types are not persisted, and nothing in this class assigns them.
  ''' </summary>
  <NonPersistent()>
  Public Shared EditForm As Type
  <NonPersistent()>
  Public Shared GridForm As Type
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _ciastka As Decimal
  <DXDisplayNameAttribute(GetType(tZivotneMinimum), "EcoSunDataRes", NameOf(Ciastka), "Čiastka")>
  Public Property Ciastka As Decimal
    Get
      Return _ciastka
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Ciastka), _ciastka, value)
    End Set
  End Property

  ''' <summary>
  ''' Every instance returns an empty string here.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property

  Public Shared ReadOnly Property Fields As FieldsClass
    Get
      ' Built on first access and reused afterwards.
      If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
      Return _Fields
    End Get
  End Property

  Private Shared _Fields As FieldsClass

  Public Class FieldsClass
    Inherits XPObjectBase.FieldsClass

    ''' <summary>
    ''' The parameterless constructor serves the root Fields instance; the string overload carries a
    ''' nested property path.
    ''' </summary>
    Sub New()
    End Sub

    Sub New(propertyName As String)
      MyBase.New(propertyName)
    End Sub

    Public Const PlatnostOdFieldName As String = "PlatnostOd"
    Public ReadOnly Property PlatnostOd As FieldsClass
      Get
        ' Each access builds a new FieldsClass with its name nested under this instance's path.
        Return New FieldsClass(GetNestedName(PlatnostOdFieldName))
      End Get
    End Property

    Public Const CiastkaFieldName As String = "Ciastka"
    Public ReadOnly Property Ciastka As FieldsClass
      Get
        Return New FieldsClass(GetNestedName(CiastkaFieldName))
      End Get
    End Property
  End Class
End Class

End Namespace
