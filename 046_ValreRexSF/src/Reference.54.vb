
''' <summary>
''' Four record types, CampaignHistory, CampaignFeed, CallCenter and BusinessProcess, carry rows
''' between the program and the SOAP service through XmlSerializer, which maps each public property
''' to an element in the "urn:sobject.enterprise.soap.sforce.com" namespace. Each class inherits
''' sObject and has no logic of its own: every property reads or writes one private backing field.
''' Value-type properties are Nullable and paired with an XmlIgnore'd "Specified" flag, which the
''' serializer checks by name to decide whether the element is written at all. Reference-typed
''' properties have no flag, so with IsNullable:=true a Nothing value is written as an xsi:nil
''' element rather than left out. Related records appear in two forms: an Id string and a nested
''' object (Name, User, Campaign) or a QueryResult, and nothing in these classes keeps the two in
''' step.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CampaignHistory
    Inherits sObject
    
    ''' <summary>
    ''' Holds the nested Campaign record, separate from campaignIdField. Assigning one never updates
    ''' the other, so a caller that changes the campaign must set whichever of the two it wants
    ''' sent, or both.
    ''' </summary>
    Private campaignField As Campaign
    
    Private campaignIdField As String
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that an absent date can be told apart from a real one. Whether it is written is
    ''' still decided by createdDateFieldSpecified, not by whether this holds a value.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts as False like any Boolean field, so CreatedDate is left out of outgoing XML until a
    ''' caller sets CreatedDateSpecified to True, even when a date is stored. On reading, the
    ''' serializer sets it True when the element is present.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as Object, so it can hold a value of any type. The serializer writes an xsi:type
    ''' attribute naming the runtime type and uses that attribute to rebuild the value when reading.
    ''' A value whose type the serializer does not know cannot be written.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
    ''' <summary>
    ''' IsNullable:=true means a Nothing campaign is sent as an empty element marked xsi:nil="true"
    ''' instead of being dropped, so the receiver sees an explicit null.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Campaign() As Campaign
        Get
            Return Me.campaignField
        End Get
        Set
            Me.campaignField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignId() As String
        Get
            Return Me.campaignIdField
        End Get
        Set
            Me.campaignIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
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
    ''' Setting only this property is not enough to send a date. For example, CreatedDate = some
    ''' date with CreatedDateSpecified left False produces no CreatedDate element at all.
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
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it only through the
    ''' name pattern "&lt;Property&gt;Specified", so renaming either CreatedDate or this property
    ''' breaks the pairing without any compile error.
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
    ''' With IsDeletedSpecified False nothing is written. With it True and IsDeleted = False the
    ''' element is written as false. With it True and IsDeleted = Nothing, IsNullable produces an
    ''' xsi:nil element.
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
    ''' Shares the Object typing of its field. For example, a String "x" is written with an xsi:type
    ''' naming the XML string type and comes back as a String, while a Date comes back as a Date.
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
    ''' Nothing ties OldValue to NewValue. They may hold values of different runtime types, and each
    ''' is written or read on its own.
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
''' A feed-entry record with the same property pattern as CampaignHistory. Here the parent is a
''' Campaign (Parent/ParentId), and five QueryResult properties hold related child rows read in the
''' same response.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CampaignFeed
    Inherits sObject
    
    Private bodyField As String
    
    ''' <summary>
    ''' Nullable count paired with commentCountFieldSpecified. Zero is a real value here, distinct
    ''' from "not sent", and only the flag tells the two apart in outgoing XML.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each QueryResult field holds a related set of rows returned inside this record. They stay
    ''' Nothing unless the incoming XML contained that element, and no code here fills or pages
    ''' them.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' insertedByField and insertedByIdField form a second who-did-it pair next to createdBy. They
    ''' are stored separately and never copied from one another.
    ''' </summary>
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' The nested Campaign and parentIdField are independent stores, just like campaignField and
    ''' campaignIdField in CampaignHistory.
    ''' </summary>
    Private parentField As Campaign
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    Private typeField As String
    
    Private visibilityField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: CommentCount = 0 with CommentCountSpecified = True writes a CommentCount element of
    ''' 0. The same value with the flag False writes nothing, so the receiver cannot tell a zero
    ''' from an absent count.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True by any caller that wants CommentCount sent. After reading, it is True
    ''' only if the element was present in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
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
    ''' Reference type with no Specified flag, so IsNullable alone governs it. A Nothing value is
    ''' sent as xsi:nil, and a missing element on reading leaves the property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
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
    ''' IsRichText follows the same three-state rule as IsDeleted: flag False omits the element,
    ''' flag True with a Boolean writes it, flag True with Nothing writes nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' LastModifiedDate is written only when LastModifiedDateSpecified is True, the same as
    ''' CreatedDate, so the two dates can be sent independently.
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
    ''' Nullable count with the same value-or-flag behaviour as CommentCount. Set LikeCountSpecified
    ''' whenever LikeCount should reach the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set
            Me.likeCountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed as Campaign, so a nested parent element is read into a Campaign object. Setting Parent
    ''' does not change ParentId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Campaign
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The third Nullable date in this class, again gated by its own Specified flag. Setting the
    ''' other date flags has no effect on it.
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string with no Specified flag: Nothing becomes an xsi:nil element, and any text is
    ''' written as given, with no check against a fixed set of values.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            Me.visibilityField = value
        End Set
    End Property
End Class

''' <summary>
''' Same pattern again, with the created and last-modified records typed as User rather than Name. A
''' nested element under CreatedBy here is therefore read into a User object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CallCenter
    Inherits sObject
    
    Private adapterUrlField As String
    
    ''' <summary>
    ''' Typed User, unlike the Name-typed CreatedBy in CampaignHistory and CampaignFeed, although
    ''' the element name is the same. Code that handles CreatedBy across these classes cannot assume
    ''' one type.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored and sent as one opaque string. Nothing in this class parses or checks its contents.
    ''' </summary>
    Private customSettingsField As String
    
    Private internalNameField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Double, not Integer, so fractional values such as 1.5 round-trip. Paired with
    ''' versionFieldSpecified like the other value-type fields.
    ''' </summary>
    Private versionField As System.Nullable(Of Double)
    
    Private versionFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdapterUrl() As String
        Get
            Return Me.adapterUrlField
        End Get
        Set
            Me.adapterUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomSettings() As String
        Get
            Return Me.customSettingsField
        End Get
        Set
            Me.customSettingsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InternalName() As String
        Get
            Return Me.internalNameField
        End Get
        Set
            Me.internalNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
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
    ''' Inside CallCenter, an unqualified Name refers to this String property rather than the Name
    ''' type used elsewhere. Code added to this class that needs that type must qualify it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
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
    ''' Example: Version = 2.0 with VersionSpecified = True writes a Version element of 2. The same
    ''' value with the flag False writes nothing, and Nothing with the flag True writes nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Version() As System.Nullable(Of Double)
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore'd companion of Version. It is matched by name, so keep the "Specified" suffix
    ''' whenever Version is renamed.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VersionSpecified() As Boolean
        Get
            Return Me.versionFieldSpecified
        End Get
        Set
            Me.versionFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Same pattern once more. IsActive is the only Boolean value type here, and TableEnumOrId and
''' NamespacePrefix are plain strings with no flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class BusinessProcess
    Inherits sObject
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Three-state Boolean: Nothing, False and True are all distinct in memory. Only
    ''' isActiveFieldSpecified decides whether any of them reaches the XML.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as a single string whatever its content, so callers get no typed distinction between
    ''' the kinds of value it may hold.
    ''' </summary>
    Private tableEnumOrIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting IsActive = False without IsActiveSpecified = True sends nothing, so the receiver
    ''' does not see the change.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After reading, a True flag with IsActive = Nothing means the element arrived marked xsi:nil,
    ''' while a False flag means it was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string with IsNullable. An empty string is written as an empty element, while Nothing
    ''' is written as an xsi:nil element, so the two remain distinguishable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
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
    ''' Like every reference-typed property in these classes, a missing element on reading leaves
    ''' this Nothing, and Nothing on writing becomes an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TableEnumOrId() As String
        Get
            Return Me.tableEnumOrIdField
        End Get
        Set
            Me.tableEnumOrIdField = value
        End Set
    End Property
End Class
