' Written for this build: the reply and header types of the enterprise SOAP proxy (API v42.0)
' that the first commit's files use and do not hold, with only the members their callers use.

''' <summary>
''' Reply of login: where later calls go (serverUrl) and the session they carry (sessionId).
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class LoginResult

    ''' <summary>
    ''' This is the backing field that XmlSerializer fills through passwordExpired. Being a Boolean,
    ''' it stays False when the reply has no such element.
    ''' </summary>
    Private passwordExpiredField As Boolean

    ''' <summary>
    ''' Holds the address from the login reply and is Nothing until a reply has been deserialized.
    ''' The getter returns it as is, with no check.
    ''' </summary>
    Private serverUrlField As String

    Private sessionIdField As String

    ''' <summary>
    ''' XmlSerializer maps only public read-write properties, so both Get and Set are needed here. A
    ''' read-only property would be left out of the reply.
    ''' </summary>
    Public Property passwordExpired() As Boolean
        Get
            Return Me.passwordExpiredField
        End Get
        Set
            Me.passwordExpiredField = Value
        End Set
    End Property

    ''' <summary>
    ''' IsNullable:=True reads an element sent with xsi:nil="true" as Nothing. When writing, it
    ''' emits a nil element for Nothing instead of omitting the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property serverUrl() As String
        Get
            Return Me.serverUrlField
        End Get
        Set
            Me.serverUrlField = Value
        End Set
    End Property

    ''' <summary>
    ''' This has the same nil handling as serverUrl, so a nil session id reads back as Nothing
    ''' rather than as an empty string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property sessionId() As String
        Get
            Return Me.sessionIdField
        End Get
        Set
            Me.sessionIdField = Value
        End Set
    End Property
End Class

''' <summary>
''' SOAP header that carries the session id of login on every later call.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="urn:enterprise.soap.sforce.com", IsNullable:=False)>  _
Partial Public Class SessionHeader
    Inherits System.Web.Services.Protocols.SoapHeader

    ''' <summary>
    ''' This is the header's own copy of the session and is separate from LoginResult's field. The
    ''' header carries only what is stored here when it is serialized.
    ''' </summary>
    Private sessionIdField As String

    ''' <summary>
    ''' As a member of a SoapHeader subclass, this public read-write property is written as the
    ''' sessionId child of the header element in the enterprise namespace.
    ''' </summary>
    Public Property sessionId() As String
        Get
            Return Me.sessionIdField
        End Get
        Set
            Me.sessionIdField = Value
        End Set
    End Property
End Class

''' <summary>
''' Reply of create for one record: its new id on success, else the errors.
''' </summary>
<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class SaveResult

    ''' <summary>
    ''' Holds the errors reported for the record and is read and written only through the errors
    ''' property.
    ''' </summary>
    Private errorsField() As [Error]

    ''' <summary>
    ''' Holds the new record's id. XmlSerializer leaves it as Nothing when the reply sends the id as
    ''' nil.
    ''' </summary>
    Private idField As String

    ''' <summary>
    ''' Being a Boolean, this is False unless the reply says otherwise, so a reply that lacks the
    ''' element reads the same as a reported failure.
    ''' </summary>
    Private successField As Boolean

    ''' <summary>
    ''' XmlElementAttribute on an array flattens it. Each repeated errors element of the reply
    ''' becomes one item, with no wrapping element around them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("errors")>  _
    Public Property errors() As [Error]()
        Get
            ' Returns the array itself rather than a copy, so changes a caller makes to its items
            ' also change this result.
            Return Me.errorsField
        End Get
        Set
            Me.errorsField = Value
        End Set
    End Property

    ''' <summary>
    ''' This is nil-able like LoginResult.serverUrl, so a nil id reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = Value
        End Set
    End Property

    Public Property success() As Boolean
        Get
            Return Me.successField
        End Get
        Set
            Me.successField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class [Error]

    ''' <summary>
    ''' This backs the only member of [Error]. The square brackets escape the class name because
    ''' Error is a Visual Basic keyword.
    ''' </summary>
    Private messageField As String

    ''' <summary>
    ''' Public read-write so that XmlSerializer maps the message element of each errors item onto
    ''' it. It is Nothing when that element is absent.
    ''' </summary>
    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = Value
        End Set
    End Property
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class ChangeOwnPasswordResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class DeleteByExampleResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class DeleteResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class DescribeAvailableQuickActionResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class DescribeNounResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class DescribeQuickActionResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class DescribeVisualForceResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class EmptyRecycleBinResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class FindDuplicatesResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class GetDeletedResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class GetServerTimestampResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class GetUpdatedResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class GetUserInfoResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class InvalidateSessionsResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class LeadConvertResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class MergeResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class PerformQuickActionResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class ProcessResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class QuickActionTemplateResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class RenderEmailTemplateResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class RenderStoredEmailTemplateResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class ResetPasswordResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class SearchResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class SendEmailResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class SetPasswordResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class UndeleteResult
End Class

<System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Partial Public Class UpsertResult
End Class

''' <summary>
''' Completion event data that pairs the base class's Error, Cancelled and UserState with an array
''' of reply values. It carries no XML attributes because it is event data, not a type read from a
''' SOAP message.
''' </summary>
Public Class createCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Being Private with no accessor in this class, it can only be read by members of this class.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend keeps construction inside this assembly, so code elsewhere can receive instances but
    ''' cannot create them.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor stores exception, cancelled and userState and exposes them
        ' read-only as Error, Cancelled and UserState.
        MyBase.New(exception, cancelled, userState)
        ' Keeps the caller's array reference without copying it, so later changes to that array's
        ' items show through here.
        Me.results = results
    End Sub
End Class

''' <summary>
''' Built like createCompletedEventArgs. The base class's RaiseExceptionIfNecessary throws
''' InvalidOperationException when Cancelled is True, and otherwise wraps a non-Nothing Error in
''' TargetInvocationException.
''' </summary>
Public Class describeAllTabsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Visual Basic requires MyBase.New to come first in a constructor, so results is assigned
        ' only after the base has stored the other three values.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' cancelled and exception are stored independently of each other. An instance can therefore report
''' a cancellation with no Error, or an Error while Cancelled is False.
''' </summary>
Public Class describeAppMenuCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The constructor takes results without a check, so it may be Nothing. Its items are typed
        ' Object, and nothing here checks their types.
        Me.results = results
    End Sub
End Class

''' <summary>
''' userState comes back unchanged as UserState, which is how a handler tells apart several pending
''' calls of the same kind.
''' </summary>
Public Class describeApprovalLayoutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' Same shape as the classes before it. They share no common subclass, so a change to the
''' constructor signature has to be made in each class separately.
''' </summary>
Public Class describeCompactLayoutsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Passing exception on to the base is what makes Error non-Nothing. A caller that passes
        ' Nothing reports success, provided cancelled is False.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

Public Class describeDataCategoryGroupStructuresCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' The class is Public but has only a Friend constructor, so only this assembly can derive from it.
''' Even a subclass there cannot reach the Private results field.
''' </summary>
Public Class describeDataCategoryGroupsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' AsyncCompletedEventArgs derives from EventArgs, so this type can serve as the second argument of
''' a completed-event handler.
''' </summary>
Public Class describeGlobalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' Instances cannot be changed from outside: the base exposes Error, Cancelled and UserState
''' read-only, and results has no setter.
''' </summary>
Public Class describeGlobalThemeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' userState may be Nothing. The base stores it without a check and returns Nothing as UserState.
''' </summary>
Public Class describeKnowledgeSettingsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' The base class has no separate success flag. Success is read as Error being Nothing and
''' Cancelled being False.
''' </summary>
Public Class describeLayoutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' Any exception subtype can be passed and comes back unchanged as Error. The base wraps it only
''' when RaiseExceptionIfNecessary is called.
''' </summary>
Public Class describePathAssistantsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' Neither this class nor its base overrides Equals, so two instances built from the same values
''' compare as different.
''' </summary>
Public Class describePrimaryCompactLayoutsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' The body is identical to createCompletedEventArgs, so the type name is the only thing that tells
''' these classes apart.
''' </summary>
Public Class describeSObjectCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

Public Class describeSObjectListViewsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' An empty array and Nothing stay distinct here, because the constructor stores whichever one it
''' is given without substituting.
''' </summary>
Public Class describeSObjectsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

Public Class describeSearchLayoutsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' Unlike the reply types above, this class has no Serializable attribute and no XmlType namespace.
''' </summary>
Public Class describeSearchScopeOrderCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

Public Class describeSearchableEntitiesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

Public Class describeSoftphoneLayoutCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Me. is needed because the parameter is also named results and would otherwise hide the
        ' field inside the constructor.
        Me.results = results
    End Sub
End Class

Public Class describeSoqlListViewsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' Same four constructor arguments and the same private results array as the other completion
''' classes in this file.
''' </summary>
Public Class describeTabsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

Public Class describeThemeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
End Class

''' <summary>
''' Same shape as the completion classes above it. Error, Cancelled and UserState come from the
''' base, and the reply values sit in results.
''' </summary>
Public Class executeListViewCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Assigns the reference, so the stored array and the caller's array are one object and
        ' share any later change to their items.
        Me.results = results
    End Sub
End Class
