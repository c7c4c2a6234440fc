' Defines data holders for several content-related record types. Each holder derives from sObject
' and is mapped by XmlSerializer to the sobject enterprise SOAP namespace, so instances can be
' written into SOAP messages and read back from them. Every property only reads or writes one
' private field, and none of them validates, converts or links its value to another member.
' Value-type members are Nullable and are paired with an XmlIgnore'd Specified flag that decides
' whether the element is written at all, while reference-typed members are always written, as an
' xsi:nil element when Nothing. A related record appears twice, as a nested object and as a
' separate Id string, and the two are stored independently; Option Strict Off lets code in this
' file use late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Joins a ContentDocument to a ContentWorkspace, with each side held as a nested object and as an
''' Id. XmlType qualifies the serialized type name with the sobject enterprise namespace.
''' Serializable lets binary formatters copy every private field, Specified flags included.
''' DebuggerStepThrough makes the debugger step over these accessors, and DesignerCategory("code")
''' opens the class in the code editor instead of a designer; the other classes below carry the same
''' set.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentWorkspaceDoc
    Inherits sObject
    
    ''' <summary>
    ''' This field is separate from contentDocumentIdField, so setting one never fills, clears or
    ''' checks the other.
    ''' </summary>
    Private contentDocumentField As ContentDocument
    
    Private contentDocumentIdField As String
    
    Private contentWorkspaceField As ContentWorkspace
    
    Private contentWorkspaceIdField As String
    
    ''' <summary>
    ''' This stays Nothing on a new instance, and createdDateFieldSpecified starts False, so a
    ''' freshly built object writes no CreatedDate element at all.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isOwnerField As System.Nullable(Of Boolean)
    
    Private isOwnerFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Because IsNullable is true and the type is a reference type, a Nothing value is still
    ''' written, as an element carrying xsi:nil="true", rather than left out. Only an assigned
    ''' object produces child elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocument() As ContentDocument
        Get
            Return Me.contentDocumentField
        End Get
        Set
            Me.contentDocumentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Id is kept apart from the nested ContentDocument. Callers that fill both must keep them
    ''' consistent themselves, because neither setter touches the other field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set
            Me.contentDocumentIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same handling as ContentDocument. When read back, this is Nothing both when the element was
    ''' absent and when it carried xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspace() As ContentWorkspace
        Get
            Return Me.contentWorkspaceField
        End Get
        Set
            Me.contentWorkspaceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Id is independent of ContentWorkspace, so the two can disagree if they are set
    ''' separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspaceId() As String
        Get
            Return Me.contentWorkspaceIdField
        End Get
        Set
            Me.contentWorkspaceIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written only when CreatedDateSpecified is True. Example: a UTC date with the flag
    ''' left False sends nothing; with the flag True it is written as an xsd:dateTime ending in Z, a
    ''' Local date gets its offset instead, and Nothing with the flag True writes an xsi:nil
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML. The serializer reads it to decide whether
    ''' CreatedDate is emitted, and sets it to True when a CreatedDate element is read, so after
    ''' reading, False means the element was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This follows the same Specified pattern as CreatedDate, and a value is written as the text
    ''' true or false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this to True along with IsDeleted; otherwise an assigned IsDeleted value is silently
    ''' left out of the message.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is gated by IsOwnerSpecified just like IsDeleted. A value of False is still sent when
    ''' the flag is True, so omission and False stay distinct.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsOwner() As System.Nullable(Of Boolean)
        Get
            Return Me.isOwnerField
        End Get
        Set
            Me.isOwnerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This defaults to False, so IsOwner is not written unless the caller sets the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsOwnerSpecified() As Boolean
        Get
            Return Me.isOwnerFieldSpecified
        End Get
        Set
            Me.isOwnerFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written only when SystemModstampSpecified is True; the value's DateTimeKind decides
    ''' whether a Z, an offset or no zone suffix appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After reading, this tells whether a SystemModstamp element was present in the incoming XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one rating of a ContentVersion by a User, with both kept as nested object plus Id. Rating
''' and LastModifiedDate are optional values that are sent only when their Specified flags are set.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentVersionRating
    Inherits sObject
    
    ''' <summary>
    ''' This is independent of contentVersionIdField; assigning one leaves the other as it was.
    ''' </summary>
    Private contentVersionField As ContentVersion
    
    Private contentVersionIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is a Nullable Integer with no range check, so any Int32 value, negative included, is
    ''' stored and sent as given.
    ''' </summary>
    Private ratingField As System.Nullable(Of Integer)
    
    Private ratingFieldSpecified As Boolean
    
    Private userField As User
    
    Private userCommentField As String
    
    Private userIdField As String
    
    ''' <summary>
    ''' This reference-typed member is always written, as xsi:nil when Nothing, since it has no
    ''' Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentVersion() As ContentVersion
        Get
            Return Me.contentVersionField
        End Get
        Set
            Me.contentVersionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is a plain string with no format check on the Id.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentVersionId() As String
        Get
            Return Me.contentVersionIdField
        End Get
        Set
            Me.contentVersionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written only when LastModifiedDateSpecified is True. Assigning a date without
    ''' setting the flag sends nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer sets this to True when a LastModifiedDate element is read, even if that
    ''' element is nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Rating = 4 with RatingSpecified False writes no Rating element. Setting
    ''' RatingSpecified to True writes &lt;Rating&gt;4&lt;/Rating&gt;, and Rating = Nothing with the
    ''' flag True writes &lt;Rating xsi:nil="true"/&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Rating() As System.Nullable(Of Integer)
        Get
            Return Me.ratingField
        End Get
        Set
            Me.ratingField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is kept outside the XML by XmlIgnore, and it alone decides whether Rating is emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RatingSpecified() As Boolean
        Get
            Return Me.ratingFieldSpecified
        End Get
        Set
            Me.ratingFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is stored apart from UserId, and nothing here checks that the two refer to the same
    ''' user.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This free text is stored unchanged, and Nothing writes an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserComment() As String
        Get
            Return Me.userCommentField
        End Get
        Set
            Me.userCommentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written on every serialization, as xsi:nil when Nothing, because string members here
    ''' have no Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Records a change to one field of a ContentVersion. Field holds the field's name as text, and
''' OldValue and NewValue carry the values as untyped Object.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentVersionHistory
    Inherits sObject
    
    Private contentVersionField As ContentVersion
    
    Private contentVersionIdField As String
    
    ''' <summary>
    ''' This is typed as Name, not User as in the other classes here, so a CreatedBy element is read
    ''' into a Name instance.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' This plain string is not tied to OldValue or NewValue by any check.
    ''' </summary>
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is typed as Object so values of any shape can be held; the runtime type decides how the
    ''' value is written.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
    ''' <summary>
    ''' This nested version is independent of ContentVersionId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentVersion() As ContentVersion
        Get
            Return Me.contentVersionField
        End Get
        Set
            Me.contentVersionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this does not update the nested ContentVersion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentVersionId() As String
        Get
            Return Me.contentVersionIdField
        End Get
        Set
            Me.contentVersionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is a Name rather than a User, so code moving values between this class and the others
    ''' must not assume one type for creators.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is kept separately from CreatedBy, and either may be Nothing on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written only when CreatedDateSpecified is True, using xsd:dateTime text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This flag controls CreatedDate output and records its presence on input.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is sent as given, with no check against the ContentVersion's actual fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This follows the Specified pattern, so a False value is sent only when IsDeletedSpecified is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This defaults to False, so IsDeleted stays out of outgoing XML until the flag is set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because this is declared as Object, XmlSerializer writes the value with an xsi:type
    ''' attribute and can only write types it knows, such as primitives. On reading, an element with
    ''' a recognised xsi:type becomes that type, while one without it arrives as an XmlNode array.
    ''' Check the runtime type before casting: with Option Strict Off a direct assignment compiles
    ''' but fails at run time on a mismatch.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is handled the same way as NewValue. The two are independent, and nothing compares them
    ''' or requires them to share a type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property
End Class

''' <summary>
''' Links a comment text to both a ContentDocument and a ContentVersion, each held as a nested
''' object and an Id. Only CreatedDate needs a Specified flag.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentVersionComment
    Inherits sObject
    
    ''' <summary>
    ''' This is not kept in step with contentVersionField; the class does not check that the version
    ''' belongs to the document.
    ''' </summary>
    Private contentDocumentField As ContentDocument
    
    Private contentDocumentIdField As String
    
    ''' <summary>
    ''' This is separate from contentVersionIdField and from the document fields.
    ''' </summary>
    Private contentVersionField As ContentVersion
    
    Private contentVersionIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private userCommentField As String
    
    ''' <summary>
    ''' This is written as xsi:nil when Nothing, since it has no Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocument() As ContentDocument
        Get
            Return Me.contentDocumentField
        End Get
        Set
            Me.contentDocumentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is stored as given and does not refresh ContentDocument.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set
            Me.contentDocumentIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This has the same always-written handling as ContentDocument.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentVersion() As ContentVersion
        Get
            Return Me.contentVersionField
        End Get
        Set
            Me.contentVersionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Id is independent of the nested ContentVersion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentVersionId() As String
        Get
            Return Me.contentVersionIdField
        End Get
        Set
            Me.contentVersionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This appears in output only when CreatedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is set by the serializer on reading; set it yourself before writing a CreatedDate.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The comment text is stored unchanged, with no length or content check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserComment() As String
        Get
            Return Me.userCommentField
        End Get
        Set
            Me.userCommentField = value
        End Set
    End Property
End Class

''' <summary>
''' Pairs two User references, the subscriber and the user subscribed to. With no value-type members
''' it has no Specified flags, so every property is written, as xsi:nil when Nothing.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentUserSubscription
    Inherits sObject
    
    ''' <summary>
    ''' This and subscriberUserField share the User type, and nothing stops both from naming the
    ''' same user.
    ''' </summary>
    Private subscribedToUserField As User
    
    Private subscribedToUserIdField As String
    
    ''' <summary>
    ''' This is independent of subscriberUserIdField.
    ''' </summary>
    Private subscriberUserField As User
    
    Private subscriberUserIdField As String
    
    ''' <summary>
    ''' This nested user is stored apart from SubscribedToUserId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SubscribedToUser() As User
        Get
            Return Me.subscribedToUserField
        End Get
        Set
            Me.subscribedToUserField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Id does not update SubscribedToUser.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SubscribedToUserId() As String
        Get
            Return Me.subscribedToUserIdField
        End Get
        Set
            Me.subscribedToUserIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written as xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SubscriberUser() As User
        Get
            Return Me.subscriberUserField
        End Get
        Set
            Me.subscriberUserField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This plain string is not checked against SubscriberUser.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SubscriberUserId() As String
        Get
            Return Me.subscriberUserIdField
        End Get
        Set
            Me.subscriberUserIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds only a User and that user's Id; with no value-type members, both are written on every
''' serialization.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentTagSubscription
    Inherits sObject
    
    ''' <summary>
    ''' This is separate from userIdField.
    ''' </summary>
    Private userField As User
    
    Private userIdField As String
    
    ''' <summary>
    ''' When Nothing, this is still written as an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Id is stored unchanged and not compared with User.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries notification text with an entity reference given as an Id and a type string. Users is a
''' single User despite the plural name, and only CreatedDate is optional through a Specified flag.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentNotification
    Inherits sObject
    
    ''' <summary>
    ''' This starts as Nothing, with its flag False, so no date is written by default.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is a plain Id string, and EntityType is kept separately from it.
    ''' </summary>
    Private entityIdentifierIdField As String
    
    Private entityTypeField As String
    
    ''' <summary>
    ''' Nature and the other text fields are plain strings with no allowed-value check.
    ''' </summary>
    Private natureField As String
    
    Private subjectField As String
    
    Private textField As String
    
    ''' <summary>
    ''' This holds one User object, not a collection.
    ''' </summary>
    Private usersField As User
    
    Private usersIdField As String
    
    ''' <summary>
    ''' This is emitted only when CreatedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer sets this to True when CreatedDate is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing here checks that the Id matches EntityType.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EntityIdentifierId() As String
        Get
            Return Me.entityIdentifierIdField
        End Get
        Set
            Me.entityIdentifierIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is a plain String, not an enumeration, so any text is accepted and sent as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EntityType() As String
        Get
            Return Me.entityTypeField
        End Get
        Set
            Me.entityTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is sent unchanged, as xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Nature() As String
        Get
            Return Me.natureField
        End Get
        Set
            Me.natureField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Subject and Text are independent strings with no length limit here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is stored and written as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is a single nested User; assigning it does not set UsersId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Users() As User
        Get
            Return Me.usersField
        End Get
        Set
            Me.usersField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Id is kept apart from Users.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UsersId() As String
        Get
            Return Me.usersIdField
        End Get
        Set
            Me.usersIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds a note's raw content as bytes alongside descriptive, ownership and date members. The four
''' Nullable members each have a Specified flag, and the User and ContentVersion links appear both
''' as objects and as Ids.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentNote
    Inherits sObject
    
    ''' <summary>
    ''' This holds the raw bytes by reference. The setter stores the array it is given, so later
    ''' changes the caller makes to that array show up here.
    ''' </summary>
    Private contentField() As Byte
    
    ''' <summary>
    ''' This is independent of contentField and is never computed from the array's length.
    ''' </summary>
    Private contentSizeField As System.Nullable(Of Integer)
    
    Private contentSizeFieldSpecified As Boolean
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private fileExtensionField As String
    
    Private fileTypeField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isReadOnlyField As System.Nullable(Of Boolean)
    
    Private isReadOnlyFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is separate from latestPublishedVersionIdField.
    ''' </summary>
    Private latestPublishedVersionField As ContentVersion
    
    Private latestPublishedVersionIdField As String
    
    Private ownerField As User
    
    Private ownerIdField As String
    
    Private sharingPrivacyField As String
    
    Private textPreviewField As String
    
    Private titleField As String
    
    ''' <summary>
    ''' DataType base64Binary makes the serializer write the bytes as Base64 text, so bytes {1, 2,
    ''' 3} become AQID. Nothing writes an xsi:nil element instead.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
    Public Property Content() As Byte()
        Get
            Return Me.contentField
        End Get
        Set
            Me.contentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is not computed from Content. Setting Content leaves this value and its flag unchanged,
    ''' so a caller sending both must set ContentSize and ContentSizeSpecified itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentSize() As System.Nullable(Of Integer)
        Get
            Return Me.contentSizeField
        End Get
        Set
            Me.contentSizeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' If this is left False, ContentSize is not sent even when it has a value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ContentSizeSpecified() As Boolean
        Get
            Return Me.contentSizeFieldSpecified
        End Get
        Set
            Me.contentSizeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is typed as User here, unlike the Name used for CreatedBy in ContentVersionHistory.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is stored apart from CreatedBy.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written only with CreatedDateSpecified True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This records on reading whether CreatedDate was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' FileExtension and FileType are independent strings, and neither is derived from Content.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileExtension() As String
        Get
            Return Me.fileExtensionField
        End Get
        Set
            Me.fileExtensionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is stored as given, with no list of allowed types.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileType() As String
        Get
            Return Me.fileTypeField
        End Get
        Set
            Me.fileTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is emitted only when IsDeletedSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This defaults to False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is only a stored flag; the class does not refuse changes to other properties when it is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReadOnly() As System.Nullable(Of Boolean)
        Get
            Return Me.isReadOnlyField
        End Get
        Set
            Me.isReadOnlyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this to send IsReadOnly; a value of False is sent too when the flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReadOnlySpecified() As Boolean
        Get
            Return Me.isReadOnlyFieldSpecified
        End Get
        Set
            Me.isReadOnlyFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is kept apart from LastModifiedById.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This plain Id is not checked against LastModifiedBy.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is gated by LastModifiedDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This controls LastModifiedDate output and reports its presence after reading.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is gated by LastViewedDateSpecified like the other dates.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This defaults to False, so LastViewedDate is not sent by default.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This nested version does not update LatestPublishedVersionId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LatestPublishedVersion() As ContentVersion
        Get
            Return Me.latestPublishedVersionField
        End Get
        Set
            Me.latestPublishedVersionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is stored separately from LatestPublishedVersion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LatestPublishedVersionId() As String
        Get
            Return Me.latestPublishedVersionIdField
        End Get
        Set
            Me.latestPublishedVersionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This may refer to a different user than CreatedBy; nothing here links them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This Id is independent of Owner.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This plain string is not restricted to a fixed set of values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SharingPrivacy() As String
        Get
            Return Me.sharingPrivacyField
        End Get
        Set
            Me.sharingPrivacyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is held separately from Content, and nothing here derives it from the bytes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TextPreview() As String
        Get
            Return Me.textPreviewField
        End Get
        Set
            Me.textPreviewField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is sent unchanged, as xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a repository record with creator, modifier, names and timestamps. The four Nullable
''' members use Specified flags, and the user links are both objects and Ids.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ContentHubRepository
    Inherits sObject
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' This and masterLabelField are independent strings.
    ''' </summary>
    Private developerNameField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' This is stored as free text, not an enumeration.
    ''' </summary>
    Private typeField As String
    
    ''' <summary>
    ''' This is written as xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is kept separate from CreatedBy.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is emitted only when CreatedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer sets this to True when CreatedDate is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is sent as given, with no check on its characters.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This follows the Specified pattern, so it is sent only with IsDeletedSpecified True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This defaults to False, keeping IsDeleted out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is independent of LastModifiedById.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This plain Id is not compared with LastModifiedBy.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is written only when LastModifiedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This reports after reading whether LastModifiedDate was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is not derived from DeveloperName.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is gated by SystemModstampSpecified; its DateTimeKind sets the zone suffix in the text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set this together with SystemModstamp to have it sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This plain String is stored and written unchanged, as xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class
