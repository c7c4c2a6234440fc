Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
  ''' <summary>
  ''' Lookup of device types that ZariadenieNezaradene.TypCisZariadenia points to. As an
  ''' XPObjectObneDor it gets the same role checks, login stamps and audit entries as any other
  ''' record.
  ''' </summary>
  Public Class CisTypovZariadeni
    Inherits BelreZo.ObneDor.XPObjectObneDor
    <Key(True)> Public Oid As Guid
    ''' <summary>
    ''' Starts as "" so a new type never holds Nothing. Size(50) sets the column length.
    ''' </summary>
    <ShowInGrid> <Size(50)> <DisplayName("Popis Zariadenia")> Public PopisZariadenie As String = ""

#Region "Protected stuff"
    '---------------------------------------FieldsClass
    Private Shared _Fields As FieldsClass
    Sub New()
      MyBase.New()
      ' Note: the parameterless constructor is required because the framework 
      ' views a persistent object as a .NET type without obligating its 
      ' developer to follow certain OOP rules (which might be logically required 
      ' in a certain single concrete case). 
      ' However, when ever another approach to constructor customization 
      ' fits a particular business context better then making this constructor 
      ' public and performing the required instance initialization in it - the 
      ' parameterless constructor can be made private or protected to restrict 
      ' its usage through the DAO code.
      ' You can also remove it completely since in C# a default parameterless 
      ' constructor is automatically provided by the complier when no custom 
      ' constructor is defined in code.
    End Sub

    Public Sub New(ByVal session As Session)
      MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Created on first access and then shared by every caller.
    ''' </summary>
    Public Overloads Shared ReadOnly Property Fields() As FieldsClass
      Get
        If Object.ReferenceEquals(_Fields, Nothing) Then
          _Fields = New FieldsClass()
        End If
        Return _Fields
      End Get
    End Property

    Public Class FieldsClass
      Inherits PersistentBase.FieldsClass
      Sub New()
        MyBase.New()
      End Sub

      Sub New(ByVal propertyName As String)
        MyBase.New(propertyName)
      End Sub
      Public ReadOnly Property Oid() As OperandProperty
        Get
          ' GetNestedName prefixes the path this FieldsClass was built with, so criteria on a
          ' referenced type become "Path.Oid".
          Return DirectCast(New OperandProperty(GetNestedName("Oid")), OperandProperty)
        End Get
      End Property
   End Class
#End Region
  End Class
End Namespace
