' Defines six record classes, each inheriting sObject, that XmlSerializer maps to and from
' elements in the urn:sobject.enterprise.soap.sforce.com namespace when exchanging Salesforce SOAP
' messages. Each class holds private backing fields behind public properties whose getters and
' setters only read or write that field, with no validation, conversion or side effects.
' Value-typed members are Nullable and paired with an XmlIgnore Boolean ...Specified property:
' XmlSerializer reads the flag when writing and sets it when reading, so a caller building a
' request must set the value and its flag together. Reference members such as Name, User,
' Contract, Country__c, TagDefinition and QueryResult hold nested records or child result sets
' that travel with the parent element. Option Strict Off permits implicit narrowing conversions
' and late binding in this file, and Option Explicit On still requires every variable to be
' declared.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' DebuggerStepThrough makes the debugger step over these accessors rather than into them. XmlType
''' puts the type name in the sobject namespace, which is the name written as xsi:type when an
''' instance sits in a member declared as the base sObject. Serializable allows runtime
''' serialization of every private field below, including the Specified flags, so a copy made that
''' way keeps whether each value is sent.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategory("code"),  _
 System.Xml.Serialization.XmlType([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute()>  _
Public Class Country__Feed
    Inherits sObject
    
    ''' <summary>
    ''' Reference-typed, so it has no Specified flag. Because the property carries IsNullable true,
    ''' a Nothing value is written as an empty element with xsi:nil="true" rather than left out of
    ''' the message.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Nothing means no count is known; a value only reaches the wire when
    ''' commentCountFieldSpecified is also True.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Controls whether the CommentCount element is emitted at all. Example: with CommentCount = 5
    ''' and this flag False, the serializer writes no CommentCount element and the 5 is silently
    ''' dropped.
    ''' </summary>
    Private commentCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as Name here, while CorsWhitelistEntry and ContractStatus type their CreatedBy as
    ''' User, so code that reads CreatedBy across these classes cannot treat it as one type.
    ''' </summary>
    Private createdByField As Name
    
    ''' <summary>
    ''' Kept apart from createdByField; nothing in this class keeps the id and the nested record in
    ''' agreement, so either can be set or filled on its own.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' Paired with createdDateFieldSpecified; the serializer ignores the date on output unless that
    ''' flag is True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Set to True by XmlSerializer when a CreatedDate element is read, which lets a caller tell an
    ''' element that was sent from one that was absent.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Child result sets such as this stay Nothing after deserialization unless the response
    ''' contained the matching element, so callers should test for Nothing before reading records
    ''' from them.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Same shape as feedAttachmentsField: a nested QueryResult, and Nothing when the element is
    ''' absent from the response.
    ''' </summary>
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    ''' <summary>
    ''' The last of the five QueryResult children; none of them has a Specified flag, so a Nothing
    ''' value set here is written as an xsi:nil element.
    ''' </summary>
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' Second person-style reference alongside CreatedBy; it also uses the Name type and has its
    ''' own independent id in insertedByIdField.
    ''' </summary>
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    ''' <summary>
    ''' A Nothing here is different from False: Nothing with the flag False means no element was
    ''' sent or received for IsDeleted.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Carries no behaviour of its own; nothing in this class interprets Body differently based on
    ''' this value.
    ''' </summary>
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like the other Nullable(Of Date) members, it needs lastModifiedDateFieldSpecified set to
    ''' True before a value is serialized.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored exactly as given; no range check is made, so a negative count would be sent
    ''' unchanged.
    ''' </summary>
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string with no format check; any text, including an empty string, is serialized as
    ''' given.
    ''' </summary>
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' Typed to Country__c, which is the only member distinguishing this class from ContractFeed,
    ''' whose Parent is typed Contract and whose other members have the same names and types.
    ''' </summary>
    Private parentField As Country__c
    
    ''' <summary>
    ''' Holds the parent's id independently of parentField; setting one does not update the other.
    ''' </summary>
    Private parentIdField As String
    
    ''' <summary>
    ''' Free-form id string with no link to any typed member in this class.
    ''' </summary>
    Private relatedRecordIdField As String
    
    ''' <summary>
    ''' Has its own Specified flag like the other dates; setting only the date leaves the element
    ''' out of a request.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    ''' <summary>
    ''' Backing field for the property declared as [Type], which uses brackets because Type is a
    ''' reserved word in Visual Basic; the XML element name is still Type.
    ''' </summary>
    Private typeField As String
    
    ''' <summary>
    ''' Last field of the class; like every String member here, a Nothing value is written as
    ''' xsi:nil.
    ''' </summary>
    Private visibilityField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            ' Returns the stored reference itself, so changes made through it are visible to every
            ' holder of this record.
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            ' Returns whatever was stored, including Nothing, regardless of the
            ' CommentCountSpecified flag; the two are read independently.
            Return Me.commentCountField
        End Get
        Set
            ' Does not touch commentCountFieldSpecified; a caller that sets only this property
            ' sends no CommentCount element.
            Me.commentCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set
            ' With the flag True and CommentCount Nothing, the nullable element is written as
            ' xsi:nil; with the flag True and 3 it is written as 3; with the flag False nothing is
            ' written whatever the value.
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            ' Assigning a Name record here does not fill CreatedById; both must be set if both are
            ' to be sent.
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Stores the Date as given, including its Kind; no conversion to or from UTC happens
            ' in this class.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Must be set to True by a caller that wants CreatedDate included in an outgoing
            ' message.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            ' Replaces the whole nested result set; no merging with any previous value takes
            ' place.
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            ' Assigning Nothing clears the child set, which is then written as an xsi:nil element
            ' rather than omitted.
            Me.feedSignalsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            ' Independent of InsertedById in the same way CreatedBy is independent of CreatedById.
            Me.insertedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Storing False without setting IsDeletedSpecified sends nothing, which a receiver
            ' cannot distinguish from an unknown value.
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Filled in by XmlSerializer on read, so after deserialization it tells whether an
            ' IsDeleted element was present.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            ' Follows the same Specified rule as the other Boolean members; the flag and the value
            ' are not tied together here.
            Me.isRichTextFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            ' Set to True by XmlSerializer when LastModifiedDate was present in the read message.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set
            Me.likeCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            ' Example: LikeCount = 7 with this flag True writes <LikeCount>7</LikeCount>; leaving
            ' it False drops the element even though the value is 7.
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Country__c
        Get
            Return Me.parentField
        End Get
        Set
            ' Accepts only a Country__c instance or Nothing; the typed parent cannot hold any
            ' other record class.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            ' No check ties this id to the Id of the record held in Parent.
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' The final Specified flag of the class; there are five such flags here, for
            ' CommentCount, CreatedDate, IsDeleted, IsRichText, LastModifiedDate, LikeCount and
            ' SystemModstamp counted as seven value members in all.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set
            ' Writes the backing field of the bracketed [Type] property; callers reach it as
            ' obj.Type without brackets.
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            ' Stores the string unchanged; no list of allowed visibility values is enforced in
            ' this class.
            Me.visibilityField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategory("code"),  _
 System.Xml.Serialization.XmlType([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute()>  _
Public Class CorsWhitelistEntry
    Inherits sObject
    
    ''' <summary>
    ''' CorsWhitelistEntry holds a UrlPattern with naming and audit members; unlike the feed
    ''' classes, its CreatedBy and LastModifiedBy are typed User and it has no child QueryResult
    ''' members.
    ''' </summary>
    Private createdByField As User
    
    ''' <summary>
    ''' String id kept separately from the User record in createdByField; nothing keeps the two in
    ''' agreement.
    ''' </summary>
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Governs whether CreatedDate is written, following the same Specified rule as the feed
    ''' classes.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string; no character or length rule is applied to it here.
    ''' </summary>
    Private developerNameField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Tells, after a read, whether IsDeleted came in the message; a default False here means the
    ''' element was absent.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored and sent exactly as given; nothing in this class interprets the value.
    ''' </summary>
    Private languageField As String
    
    ''' <summary>
    ''' Second User-typed reference in this class, paired with the id in lastModifiedByIdField.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as a separate string from developerNameField; the two are never derived from each other
    ''' in this code.
    ''' </summary>
    Private masterLabelField As String
    
    ''' <summary>
    ''' A Nothing value is written as xsi:nil rather than omitted, as for every string member with
    ''' IsNullable true.
    ''' </summary>
    Private namespacePrefixField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' The entry's main payload; it is stored verbatim and no URL or wildcard syntax is checked.
    ''' </summary>
    Private urlPatternField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' Accepts any User instance or Nothing; the setter does not update createdByIdField.
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Does not set CreatedDateSpecified, so the date alone is not sent.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Example: CreatedDate set and this flag left False produces a message with no
            ' CreatedDate element.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Must be True for IsDeleted to be written, whether its value is True, False or
            ' Nothing.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            ' Replaces the nested User reference; LastModifiedById is left as it was.
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            ' Stores the Date as given; no time zone adjustment is made here.
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            ' Set by XmlSerializer when LastModifiedDate was present on read; callers building
            ' requests set it themselves.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            ' Holds the string as supplied; an empty string is sent as an empty element, a Nothing
            ' as xsi:nil.
            Me.namespacePrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Paired with SystemModstamp; leaving it False keeps that value out of the output.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UrlPattern() As String
        Get
            Return Me.urlPatternField
        End Get
        Set
            ' Last setter of the class; it accepts any string without checking the pattern.
            Me.urlPatternField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategory("code"),  _
 System.Xml.Serialization.XmlType([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute()>  _
Public Class ContractTag
    Inherits sObject
    
    ''' <summary>
    ''' ContractTag links a Contract record, through Item and ItemId, to a TagDefinition record,
    ''' through TagDefinition and TagDefinitionId, with Name and Type strings and three
    ''' Specified-flagged value members.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested Contract record; set independently of itemIdField.
    ''' </summary>
    Private itemField As Contract
    
    ''' <summary>
    ''' Id string for the tagged item; no check matches it against the Id of itemField.
    ''' </summary>
    Private itemIdField As String
    
    ''' <summary>
    ''' Backing field of the String property called Name; this member is a plain string, unrelated
    ''' to the Name type used by the feed and history classes.
    ''' </summary>
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' The third and last Specified flag in this class, after those for CreatedDate and IsDeleted.
    ''' </summary>
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested TagDefinition record; the property that exposes it carries the same name as its type.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    ''' <summary>
    ''' Independent id string; setting TagDefinition does not fill it.
    ''' </summary>
    Private tagDefinitionIdField As String
    
    ''' <summary>
    ''' Backing field for [Type], bracketed because Type is a Visual Basic keyword; the XML element
    ''' is named Type.
    ''' </summary>
    Private typeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Must be set to True alongside CreatedDate for the date to be written.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Filled by XmlSerializer on read to show whether IsDeleted was present in the
            ' message.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Contract
        Get
            Return Me.itemField
        End Get
        Set
            ' Assigning a Contract here leaves ItemId unchanged.
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Stores any string, including Nothing, which is then written as xsi:nil.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Leaving this False keeps SystemModstamp out of the message even when it has a value.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            ' Replaces the nested TagDefinition reference without touching TagDefinitionId.
            Me.tagDefinitionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set
            ' Writes the backing field of the bracketed [Type] property without checking its
            ' content.
            Me.typeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategory("code"),  _
 System.Xml.Serialization.XmlType([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute()>  _
Public Class ContractStatus
    Inherits sObject
    
    ''' <summary>
    ''' ContractStatus carries a status definition: names, a StatusCode, an IsDefault flag and a
    ''' SortOrder, with User-typed audit members; five of its members are Nullable value types with
    ''' Specified flags.
    ''' </summary>
    Private apiNameField As String
    
    ''' <summary>
    ''' Typed User, as in CorsWhitelistEntry, rather than the Name type used by the feed and history
    ''' classes.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Set by XmlSerializer when CreatedDate arrives, and needed as True when sending one.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing here means the default flag is unknown, which is different from False.
    ''' </summary>
    Private isDefaultField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Example: IsDefault = True with this flag False writes no IsDefault element, so the receiver
    ''' never sees the True.
    ''' </summary>
    Private isDefaultFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Separate from apiNameField; neither is derived from the other in this class.
    ''' </summary>
    Private masterLabelField As String
    
    ''' <summary>
    ''' Stored as received; nothing in this code sorts status records by it, so ordering is left to
    ''' callers.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Must be True for SortOrder to be sent; a SortOrder of 0 with this flag True is written as 0,
    ''' not dropped.
    ''' </summary>
    Private sortOrderFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free-form string; no fixed set of codes is enforced here.
    ''' </summary>
    Private statusCodeField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiName() As String
        Get
            Return Me.apiNameField
        End Get
        Set
            ' Stores the string unchanged with no format check.
            Me.apiNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Not changed by assigning CreatedDate; the two members are set separately.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultField
        End Get
        Set
            ' Accepts True, False or Nothing; IsDefaultSpecified is left untouched.
            Me.isDefaultField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDefaultSpecified() As Boolean
        Get
            Return Me.isDefaultFieldSpecified
        End Get
        Set
            ' After a read, True means an IsDefault element was present, even if it was xsi:nil.
            Me.isDefaultFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            ' Replaces the nested User reference; LastModifiedById keeps its old value.
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            ' Must accompany LastModifiedDate for that value to appear in output.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set
            ' Any Integer is accepted, including negative values; no range is enforced.
            Me.sortOrderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set
            ' Filled by XmlSerializer on read so callers can tell an absent SortOrder from one
            ' that was sent.
            Me.sortOrderFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StatusCode() As String
        Get
            Return Me.statusCodeField
        End Get
        Set
            ' Stores the code verbatim; nothing maps it to the IsDefault or SortOrder members.
            Me.statusCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Last Specified flag of ContractStatus; the value it guards is SystemModstamp.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategory("code"),  _
 System.Xml.Serialization.XmlType([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute()>  _
Public Class ContractHistory
    Inherits sObject
    
    ''' <summary>
    ''' ContractHistory records one field change on a Contract: Field holds the field name and
    ''' OldValue and NewValue hold the values before and after, typed Object because the changed
    ''' field's type varies.
    ''' </summary>
    Private contractField As Contract
    
    ''' <summary>
    ''' Id string kept separately from contractField; no check links them.
    ''' </summary>
    Private contractIdField As String
    
    ''' <summary>
    ''' Typed Name, like the feed classes, rather than User.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Names which field changed; the class holds one Field per record, so several changes arrive
    ''' as several ContractHistory records.
    ''' </summary>
    Private fieldField As String
    
    ''' <summary>
    ''' Nothing with its flag False means IsDeleted was not in the message.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Declared Object, so XmlSerializer writes an xsi:type naming the runtime type, and only types
    ''' the serializer knows can be sent; on read, callers must test the runtime type before
    ''' casting.
    ''' </summary>
    Private newValueField As Object
    
    ''' <summary>
    ''' Same Object rules as newValueField; either value may also be Nothing, which is written as
    ''' xsi:nil.
    ''' </summary>
    Private oldValueField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contract() As Contract
        Get
            Return Me.contractField
        End Get
        Set
            ' Assigning a Contract does not fill ContractId.
            Me.contractField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContractId() As String
        Get
            Return Me.contractIdField
        End Get
        Set
            Me.contractIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Leaving this False keeps CreatedDate out of output even when a date is stored.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            ' Stores the field name unchanged; no check ties it to any member of Contract.
            Me.fieldField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Set by XmlSerializer on read; callers building requests must set it themselves.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            ' Returns the stored Object as is; with Option Strict Off, a caller can assign it to a
            ' typed variable without an explicit cast, and a wrong type fails only at run time.
            Return Me.newValueField
        End Get
        Set
            ' Accepts any object; an instance whose type the serializer cannot handle fails only
            ' when the message is serialized, not here.
            Me.newValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            ' Returns the pre-change value exactly as deserialized, with no conversion to the
            ' field's own type.
            Return Me.oldValueField
        End Get
        Set
            ' No comparison with NewValue is made; the two can be equal or both Nothing.
            Me.oldValueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategory("code"),  _
 System.Xml.Serialization.XmlType([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute()>  _
Public Class ContractFeed
    Inherits sObject
    
    ''' <summary>
    ''' ContractFeed has the same members, names and types as Country__Feed except that Parent is
    ''' typed Contract, so changes to one feed class usually need the same change in the other.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Nullable count that is sent only when commentCountFieldSpecified is True.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed Name, matching CreatedBy in Country__Feed and ContractHistory.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Child result sets like this one remain Nothing after a read unless the matching element was
    ''' present.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' Paired with insertedByIdField; the two are set separately.
    ''' </summary>
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    ''' <summary>
    ''' Like the other Nullable members, it has a Specified flag that decides whether it is written.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' No range check is made; any Integer value is sent unchanged when the flag is True.
    ''' </summary>
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' Typed to Contract; this is the member that ties ContractFeed to Contract records.
    ''' </summary>
    Private parentField As Contract
    
    ''' <summary>
    ''' No check links this id to the Id of the Contract held in parentField.
    ''' </summary>
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    ''' <summary>
    ''' Backing field of the bracketed [Type] property, whose XML element name is Type.
    ''' </summary>
    Private typeField As String
    
    Private visibilityField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set
            ' Does not set CommentCountSpecified; both must be set for the count to be sent.
            Me.commentCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set
            ' Example: CommentCount = 2 with this flag True writes <CommentCount>2</CommentCount>;
            ' left False, no element is written.
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            ' Accepts any Name instance or Nothing; CreatedById is unchanged.
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Filled by XmlSerializer when CreatedDate was present in the read message.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            ' Replaces the whole nested result set, with no merging of earlier records.
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            ' Assigning Nothing leads to an xsi:nil element on output, since there is no Specified
            ' flag for QueryResult members.
            Me.feedSignalsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            ' Stores the id string as given, independent of InsertedBy.
            Me.insertedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Must be True for IsDeleted to appear in output, whatever its value.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            ' Follows the same flag rule as every other Nullable member in this class.
            Me.isRichTextFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            ' After a read, True shows that LastModifiedDate was in the message.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set
            Me.likeCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            ' Leaving this False drops LikeCount from output even when it holds a value.
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            ' Stores the string unchanged with no validation.
            Me.networkScopeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Contract
        Get
            Return Me.parentField
        End Get
        Set
            ' Accepts only a Contract or Nothing; ParentId is not updated.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            ' Free-form id with no typed counterpart in this class.
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Must be True alongside SystemModstamp for that value to be written.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set
            ' Writes the backing field for [Type] without checking the value.
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            ' Last setter in the file; it stores the string unchanged, and a Nothing value is
            ' written as xsi:nil.
            Me.visibilityField = value
        End Set
    End Property
End Class
