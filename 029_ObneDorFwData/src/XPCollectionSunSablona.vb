' Builds a copy of an XPCollectionSun whose item properties are the source's properties plus
' computed, read-only columns defined by tStlpec entries that carry an expression. Each computed
' column is a VlastnyStlpec descriptor that evaluates its expression with a KontextVyrazov
' context. That context sends references to computed column names to a default context over the
' combined property set, and all other references to the class's own context. As a result, an
' expression can use ordinary members and other computed columns. The combined set is finished
' before it is handed to the context, and each evaluator is created only on first read.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Data.Filtering
Imports System.Runtime.CompilerServices

''' <summary>
''' Kolekcia pripravená na zobrazenie v editore skúmajúcom schému. Dodáva chýbajúce stĺpce definované užívateľom.
''' EvaluatorContextDescriptor je nahradený tak, aby informoval o názvoch stĺpcov v kolekcii.
''' </summary>
Public Class XPCollectionSunSablona
 Inherits XPCollectionSun
 Implements ITypedList

 ''' <summary>
 ''' Keeps the source collection's ITypedList so that nested list requests and list names come from
 ''' it.
 ''' </summary>
 Private ReadOnly povodnyZdroj As ITypedList

 Private ReadOnly vlastnosti As PropertyDescriptorCollection

 ''' <summary>
 ''' Makes computed columns visible to expression evaluation, which the class's own context cannot
 ''' see.
 ''' </summary>
 Private Class KontextVyrazov
  Inherits EvaluatorContextDescriptor

  Private ReadOnly povodnyKontext As EvaluatorContextDescriptor
  Private ReadOnly vyrazy As Dictionary(Of String, VlastnyStlpec)
  ''' <summary>
  ''' Stays Nothing until the Vlastnosti setter runs at the end of the outer constructor.
  ''' </summary>
  Private doplnkovyKontext As EvaluatorContextDescriptorDefault

  Public Sub New(ByVal povodnyKontext As EvaluatorContextDescriptor, ByVal vyrazy As Dictionary(Of String, VlastnyStlpec))
   Me.povodnyKontext = povodnyKontext
   Me.vyrazy = vyrazy
  End Sub

  Public WriteOnly Property Vlastnosti() As PropertyDescriptorCollection
   Set(ByVal value As PropertyDescriptorCollection)
    doplnkovyKontext = New EvaluatorContextDescriptorDefault(value)
   End Set
  End Property

  Public Overrides Function GetPropertyValue(ByVal source As Object, ByVal [property] As EvaluatorProperty) As Object
   ' Only the first path token is checked. For example, in "[Cena] * 2" where Cena is a computed
   ' column, the token "Cena" matches and the value comes from that column's descriptor. The
   ' lookup ignores case.
   If [property].PropertyPathTokenized.Length > 0 AndAlso vyrazy.ContainsKey([property].PropertyPathTokenized(0)) Then Return doplnkovyKontext.GetPropertyValue(source, [property])
   Return povodnyKontext.GetPropertyValue(source, [property])
  End Function

  Public Overrides Function GetNestedContext(ByVal source As Object, ByVal propertyName As String) As EvaluatorContext
   If vyrazy.ContainsKey(propertyName) Then Return doplnkovyKontext.GetNestedContext(source, propertyName)
   Return povodnyKontext.GetNestedContext(source, propertyName)
  End Function

  ''' <summary>
  ''' Collection and query references always use the original context, so they cannot target
  ''' computed columns.
  ''' </summary>
  Public Overrides Function GetCollectionContexts(ByVal source As Object, ByVal collectionName As String) As IEnumerable
   Return povodnyKontext.GetCollectionContexts(source, collectionName)
  End Function

  Public Overrides Function GetQueryContexts(ByVal source As Object, ByVal queryTypeName As String, ByVal condition As CriteriaOperator, ByVal top As Integer) As IEnumerable
   Return povodnyKontext.GetQueryContexts(source, queryTypeName, condition, top)
  End Function

  Public Overrides ReadOnly Property IsTopLevelCollectionSource() As Boolean
   Get
    Return povodnyKontext.IsTopLevelCollectionSource
   End Get
  End Property
 End Class

 Private Class VlastnyStlpec
  Inherits PropertyDescriptor

  Private ReadOnly typObjektu As Type
  Private ReadOnly typPola As Type
  Private ReadOnly vyraz As String
  Private ReadOnly kolekcia As XPCollectionSun
  Private ReadOnly kontext As KontextVyrazov
  Private evaluator As ExpressionEvaluator
  ''' <summary>
  ''' Guards against re-entry. If column A's expression reads A, directly or through another
  ''' computed column, the second read throws instead of recursing.
  ''' </summary>
  Private prebiehaVypocet As Boolean

  Public Sub New(ByVal stlpec As tStlpec, ByVal kolekcia As XPCollectionSun, ByVal kontext As KontextVyrazov)
   MyBase.New(stlpec.Stlpec, Nothing)
   Me.kolekcia = kolekcia
   Me.kontext = kontext
   Me.typObjektu = kolekcia.ObjectClassInfo.ClassType
   ' The type name is resolved without throwing. An empty or unresolvable name falls back to
   ' String, while "System.Int32" gives Int32.
   Me.typPola = If(String.IsNullOrEmpty(stlpec.TypPola), Nothing, Type.GetType(stlpec.TypPola, False))
   If typPola Is Nothing Then typPola = GetType(String)
   Me.vyraz = stlpec.ExpresionVyraz
  End Sub

  Public Overrides Function GetValue(ByVal component As Object) As Object
   If prebiehaVypocet Then Throw New InvalidOperationException(String.Format("Cyklický odkaz vo vlastnom stĺpci '{0}'.", Name))
   prebiehaVypocet = True
   Try
    ' Built on first read, once the context's property set is complete. The collection's case
    ' sensitivity and the class dictionary's custom functions apply to it.
    If evaluator Is Nothing Then evaluator = New ExpressionEvaluator(kontext, CriteriaOperator.Parse(vyraz), kolekcia.Session.CaseSensitive, kolekcia.ObjectClassInfo.Dictionary.CustomFunctionOperators)

    Return evaluator.Evaluate(component)
   Finally
    ' Cleared in Finally so that a failing expression does not leave the column permanently
    ' reporting a cycle.
    prebiehaVypocet = False
   End Try
  End Function

  Public Overrides ReadOnly Property ComponentType() As Type
   Get
    Return typObjektu
   End Get
  End Property

  Public Overrides ReadOnly Property PropertyType() As Type
   Get
    Return typPola
   End Get
  End Property

  Public Overrides ReadOnly Property IsReadOnly() As Boolean
   Get
    Return True
   End Get
  End Property

  Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
   Return False
  End Function

  Public Overrides Sub ResetValue(ByVal component As Object)
  End Sub

  Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
  End Sub

  Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
   Return False
  End Function
 End Class

 Public Sub New(ByVal kolekcia As XPCollectionSun, ByVal stlpce As IEnumerable(Of tStlpec))
  ' The copy is tied to the source's session and class. Its objects are added at the end from the
  ' source rather than loaded separately.
  MyBase.New(kolekcia.Session, kolekcia.ObjectClassInfo, False)
  povodnyZdroj = kolekcia
  Dim existujuceStlpce As New List(Of PropertyDescriptor)
  For Each zdrojovyStlpec In DirectCast(povodnyZdroj, ITypedList).GetItemProperties(Nothing)
   existujuceStlpce.Add(DirectCast(zdrojovyStlpec, PropertyDescriptor))
  Next
  ' One dictionary is shared with the context and filled afterwards. The context sees every
  ' computed column because it holds a reference to this dictionary, not a snapshot.
  Dim vlastnyStlpce As New Dictionary(Of String, VlastnyStlpec)(StringComparer.OrdinalIgnoreCase)
  Dim kontext = New KontextVyrazov(kolekcia.ObjectClassInfo.GetEvaluatorContextDescriptor, vlastnyStlpce)
  If stlpce IsNot Nothing Then
   For Each stlpec In stlpce
    ' Entries without an expression add nothing, and they leave any same-named existing property
    ' in place.
    If String.IsNullOrEmpty(stlpec.ExpresionVyraz) Then Continue For
    Dim vlastnyStlpec = New VlastnyStlpec(stlpec, kolekcia, kontext)
    ' A computed column replaces an existing property with the same name, ignoring case. A later
    ' duplicate entry likewise replaces an earlier one, both in this list and in the dictionary.
    existujuceStlpce.RemoveAll(Function(x) String.Equals(x.Name, stlpec.Stlpec, StringComparison.OrdinalIgnoreCase))
    existujuceStlpce.Add(DirectCast(vlastnyStlpec, PropertyDescriptor))
    vlastnyStlpce(stlpec.Stlpec) = vlastnyStlpec
   Next
  End If
  vlastnosti = New DevExpress.Xpo.Helpers.XPPropertyDescriptorCollection(kolekcia.Session, kolekcia.ObjectClassInfo)
  For Each vlastnost In existujuceStlpce
   vlastnosti.Add(vlastnost)
  Next
  ' Must follow the loop above so that the context resolves names against the complete combined
  ' set.
  kontext.Vlastnosti = vlastnosti
  For Each objekt In kolekcia
   Add(objekt)
  Next
 End Sub

 Private Function GetItemProperties(ByVal listAccessors() As PropertyDescriptor) As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ITypedList.GetItemProperties
  ' Only top-level requests, with no accessors, get the combined set. Nested lists fall back to
  ' the source's descriptors.
  If listAccessors Is Nothing OrElse listAccessors.Length = 0 Then Return vlastnosti
  Return povodnyZdroj.GetItemProperties(listAccessors)
 End Function

 Private Function GetListName(ByVal listAccessors() As PropertyDescriptor) As String Implements System.ComponentModel.ITypedList.GetListName
  Return povodnyZdroj.GetListName(listAccessors)
 End Function
End Class
