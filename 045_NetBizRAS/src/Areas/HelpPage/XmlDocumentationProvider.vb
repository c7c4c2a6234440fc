' Resolves XML documentation comments for Web API help pages by turning reflected controllers,
' actions, parameters, model types and members into documentation member IDs and looking them up
' with XPath. The constructor loads the whole XML file once into a navigator that every later
' lookup queries. Controller and model types go through GetTypeNode, and actions and parameters go
' through GetMethodNode. Summary and returns text is read and trimmed by GetTagValue, while param
' text is read by the parameter lookup itself. GetTypeName and GetMemberName build the ID text
' that fills the member name patterns, so it must match the IDs in the file exactly or the lookup
' yields Nothing.
Imports System
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Web
Imports System.Web.Http.Controllers
Imports System.Web.Http.Description
Imports System.Xml.XPath
Imports NetBizRAS.Areas.HelpPage.ModelDescriptions

Namespace Areas.HelpPage
    ''' <summary>
    ''' A custom <see cref="IDocumentationProvider"/> that reads the API documentation from an XML documentation file.
    ''' </summary>
    Public Class XmlDocumentationProvider
        Implements IDocumentationProvider, IModelDocumentationProvider

        ''' <summary>
        ''' Root navigator over the loaded document; SelectSingleNode hands back new navigators, so
        ''' lookups never move it, and it is not reassigned after construction.
        ''' </summary>
        Private _documentNavigator As XPathNavigator
        ''' <summary>
        ''' The patterns use the documentation ID prefixes T:, M:, P: and F:, with {0} filled by the
        ''' names built below; ParameterExpression is relative and is applied to a method node.
        ''' </summary>
        Private Const TypeExpression As String = "/doc/members/member[@name='T:{0}']"
        Private Const MethodExpression As String = "/doc/members/member[@name='M:{0}']"
        Private Const PropertyExpression As String = "/doc/members/member[@name='P:{0}']"
        Private Const FieldExpression As String = "/doc/members/member[@name='F:{0}']"
        Private Const ParameterExpression As String = "param[@name='{0}']"

        ''' <summary>
        ''' Initializes a new instance of the <see cref="XmlDocumentationProvider"/> class.
        ''' </summary>
        ''' <param name="documentPath">The physical path to XML document.</param>
        Public Sub New(documentPath As String)
            ' A null path is rejected up front; XPathDocument reads the file here, so a missing or
            ' malformed file fails at construction rather than on the first lookup.
            If documentPath Is Nothing Then
                Throw New ArgumentNullException("documentPath")
            End If
            Dim xpath = New XPathDocument(documentPath)
            _documentNavigator = xpath.CreateNavigator()
        End Sub

        Public Function GetDocumentation(controllerDescriptor As HttpControllerDescriptor) As String Implements IDocumentationProvider.GetDocumentation
            Dim typeNode = GetTypeNode(controllerDescriptor.ControllerType)
            Return GetTagValue(typeNode, "summary")
        End Function

        Public Function GetDocumentation(actionDescriptor As HttpActionDescriptor) As String Implements IDocumentationProvider.GetDocumentation
            Dim methodNode = GetMethodNode(actionDescriptor)
            Return GetTagValue(methodNode, "summary")
        End Function

        Public Function GetDocumentation(parameterDescriptor As HttpParameterDescriptor) As String Implements IDocumentationProvider.GetDocumentation
            ' Only reflected descriptors carry a ParameterInfo and an action MethodInfo; any other
            ' descriptor kind, an undocumented action or a missing param tag all lead to Nothing.
            Dim reflectedParameterDescriptor = TryCast(parameterDescriptor, ReflectedHttpParameterDescriptor)
            If reflectedParameterDescriptor IsNot Nothing Then
                Dim methodNode = GetMethodNode(reflectedParameterDescriptor.ActionDescriptor)
                If methodNode IsNot Nothing Then
                    Dim parameterName = reflectedParameterDescriptor.ParameterInfo.Name
                    ' For an argument named id the query is param[@name='id'], evaluated under the
                    ' action's member node.
                    Dim parameterNode = methodNode.SelectSingleNode(String.Format(CultureInfo.InvariantCulture, ParameterExpression, parameterName))
                    If parameterNode IsNot Nothing Then
                        Return parameterNode.Value.Trim()
                    End If
                End If
            End If

            Return Nothing
        End Function

        Public Function GetResponseDocumentation(actionDescriptor As HttpActionDescriptor) As String Implements IDocumentationProvider.GetResponseDocumentation
            Dim methodNode = GetMethodNode(actionDescriptor)
            Return GetTagValue(methodNode, "returns")
        End Function

        Public Function GetDocumentation(member As Reflection.MemberInfo) As String Implements IModelDocumentationProvider.GetDocumentation
            ' For a property Name declared on nested type Ns.Outer+Item the ID becomes
            ' P:Ns.Outer.Item.Name; fields use F:, and every other member kind falls back to the
            ' P: pattern.
            Dim memberName = String.Format(CultureInfo.InvariantCulture, "{0}.{1}", GetTypeName(member.DeclaringType), member.Name)
            Dim expression As String = If(member.MemberType = Reflection.MemberTypes.Field, FieldExpression, PropertyExpression)
            Dim selectExpression = String.Format(CultureInfo.InvariantCulture, expression, memberName)
            Dim propertyNode = _documentNavigator.SelectSingleNode(selectExpression)
            Return GetTagValue(propertyNode, "summary")
        End Function

        Public Function GetDocumentation(type As Type) As String Implements IModelDocumentationProvider.GetDocumentation
            Dim typeNode = GetTypeNode(type)
            Return GetTagValue(typeNode, "summary")
        End Function

        Private Function GetMethodNode(actionDescriptor As HttpActionDescriptor) As XPathNavigator
            ' Actions not backed by a reflected method cannot be mapped to an M: ID, so they get
            ' no documentation node.
            Dim reflectedActionDescriptor = TryCast(actionDescriptor, ReflectedHttpActionDescriptor)
            If reflectedActionDescriptor IsNot Nothing Then
                Dim selectExpression = String.Format(CultureInfo.InvariantCulture, MethodExpression, GetMemberName(reflectedActionDescriptor.MethodInfo))
                Return _documentNavigator.SelectSingleNode(selectExpression)
            End If

            Return Nothing
        End Function

        Private Shared Function GetMemberName(method As Reflection.MethodInfo) As String
            ' The declaring type uses its FullName directly, while parameter types pass through
            ' GetTypeName.
            Dim name = String.Format(CultureInfo.InvariantCulture, "{0}.{1}", method.DeclaringType.FullName, method.Name)
            Dim parameters = method.GetParameters()
            ' A parameterless method gets no parentheses; a method Save(Int32, String) on Ns.Api
            ' yields Ns.Api.Save(System.Int32,System.String).
            If parameters.Length <> 0 Then
                Dim parameterTypeNames As String() = parameters.Select(Function(param) GetTypeName(param.ParameterType)).ToArray()
                name += String.Format(CultureInfo.InvariantCulture, "({0})", String.Join(",", parameterTypeNames))
            End If

            Return name
        End Function

        Private Shared Function GetTagValue(parentNode As XPathNavigator, tagName As String) As String
            If parentNode IsNot Nothing Then
                ' The tag is selected relative to the member node; Value gives the concatenated
                ' text of the element and its descendants, which is then trimmed.
                Dim node = parentNode.SelectSingleNode(tagName)
                If node IsNot Nothing Then
                    Return node.Value.Trim()
                End If
            End If

            Return Nothing
        End Function

        Private Function GetTypeNode(type As Type) As XPathNavigator
            Dim controllerTypeName As String = GetTypeName(type)
            Dim selectExpression As String = String.Format(CultureInfo.InvariantCulture, TypeExpression, controllerTypeName)
            Return _documentNavigator.SelectSingleNode(selectExpression)
        End Function

        Private Shared Function GetTypeName(type As Type) As String
            Dim name = type.FullName
            If type.IsGenericType Then
                ' Format the generic type name to something like: GenericOuter{GenericInner1,GenericInner2}
                Dim genericType = type.GetGenericTypeDefinition()
                Dim genericArguments = type.GetGenericArguments()
                Dim genericTypeName = genericType.FullName

                ' Trim the generic parameter counts from the name
                genericTypeName = genericTypeName.Substring(0, genericTypeName.IndexOf("`"c))
                ' Arguments are formatted recursively, so List(Of Integer) becomes
                ' System.Collections.Generic.List{System.Int32}: the definition name loses
                ' everything from the backtick on, then the argument names go inside braces.
                Dim argumentTypeNames As String() = genericArguments.Select(Function(t) GetTypeName(t)).ToArray()
                name = String.Format(CultureInfo.InvariantCulture, "{0}{{{1}}}", genericTypeName, String.Join(",", argumentTypeNames))
            End If
            ' The nested check runs after generic formatting, so a nested generic type also has
            ' its plus signs turned into dots.
            If type.IsNested Then
                ' Changing the nested type name from OuterType+InnerType to OuterType.InnerType to match the XML documentation syntax.
                name = name.Replace("+", ".")
            End If

            Return name
        End Function
    End Class
End Namespace
