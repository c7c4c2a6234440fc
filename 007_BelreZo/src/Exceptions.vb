Imports System
Imports DevExpress.Xpo

Namespace BelreZo
  ''' <summary>
  ''' Thrown by the XPObjectObneDor save and delete checks. The message is hlaska unchanged.
  ''' </summary>
  Public Class ChangeForbidden
    Inherits Exception

    Public Sub New(ByVal theObject As Object, ByVal hlaska As String)
      MyBase.New(String.Format("{0}", hlaska))
    End Sub
  End Class

  Public Class RecordDeletionForbidden
    Inherits Exception

    Public Sub New(ByVal theObject As Object, ByVal propertyName As String, ByVal propertyValue As Object)
      ' Example: type Osoba, property Kod, value 5 gives "Záznam Osoba.Kod = 5 (Oid …)". Oid is
      ' resolved at run time. A Nothing propertyValue throws.
      MyBase.New(String.Format("Záznam {1}.{0} = {2}  (Oid {3}) nie je možné vymazať!", propertyName, theObject.[GetType]().Name, propertyValue.ToString(), theObject.Oid))
    End Sub

    Public Sub New(ByVal Sprava As String)
      MyBase.New(String.Format("{0}", Sprava))
    End Sub
  End Class

  <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)> _
  Public Class ShowInGridAttribute
    Inherits Attribute
    Public Visible As Integer
    ''' <summary>
    ''' 0 = False ( Hidden), -1 = True ( Visibile)
    ''' </summary>
    ''' <param name="IsVisible"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal IsVisible As Object)
      Visible = IsVisible
    End Sub
    Public Sub New()
      Visible = 0
    End Sub
  End Class
  <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)> _
  Public Class EditCiselnikAttribute
    Inherits Attribute
    Public Edit As Integer
    ''' <summary>
    ''' 0 = False ( Hidden), -1 = True ( Visibile)
    ''' </summary>
    ''' <param name="IsEdit"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal IsEdit As Object)
      Edit = IsEdit
    End Sub
    ''' <summary>
    ''' By default the field can be edited.
    ''' </summary>
    Public Sub New()
      Edit = -1
    End Sub
  End Class
End Namespace
