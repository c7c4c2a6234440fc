' Defines four record classes that XmlSerializer maps to and from elements in the namespace given
' by each XmlType attribute, and each derives from sObject so it can be used wherever that base
' type is declared. Every property only passes a value to or from its private backing field, with
' no validation or conversion, so whatever a caller stores is exactly what gets serialized. Each
' value-typed column is a Nullable paired with an XmlIgnore'd Boolean "Specified" property, which
' XmlSerializer reads to decide whether to write the element and sets when it reads one. The value
' setters never touch their flag, so a caller must set both. Reference-typed columns have no flag
' and are written as xsi:nil elements when Nothing, because every element is declared IsNullable.
' A related record is carried both as an Id string and as an object, and child lists are carried
' as QueryResult, but no code links the two sides of a pair.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Feed entry hung off a content document. Like the other classes here, it is marked
''' DebuggerStepThrough, so the debugger steps over its one-line accessors. It is also marked
''' Serializable, so runtime formatters copy the private fields, including the Specified flags, and
''' not the public properties.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentDocumentFeed
    Inherits sObject
    
    ''' <summary>
    ''' Plain backing field. Because the Body element is nullable, storing Nothing here produces an
    ''' empty element with xsi:nil="true" rather than leaving the element out of the XML.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Nothing and a number are both legal here. Whether the value reaches the XML at all is
    ''' decided by commentCountFieldSpecified, not by whether this holds a value.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' With CommentCount = 3 and this flag False, the element is left out entirely. With the flag
    ''' True, the output is &lt;CommentCount&gt;3&lt;/CommentCount&gt;. With the flag True and the
    ''' count Nothing, the output is a nil element.
    ''' </summary>
    Private commentCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object form of the creator, stored independently of createdByIdField. Nothing checks that
    ''' the Id inside this object matches that string.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The five QueryResult fields each hold a nested result for a child list. CommentCount and
    ''' LikeCount are separate scalars, and no code here recomputes them from these lists.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    ''' <summary>
    ''' Tri-state value. Nothing and False are different states, and both are distinct from
    ''' "absent", which is expressed by isDeletedFieldSpecified being False.
    ''' </summary>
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
    ''' Parent object and parentIdField below are set and serialized separately. Changing one never
    ''' updates the other, so a caller who edits only the Id leaves a stale object here.
    ''' </summary>
    Private parentField As ContentDocument
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    Private typeField As String
    
    Private visibilityField As String
    
    ''' <summary>
    ''' The getter returns the stored reference as is, and the setter accepts Nothing or any text,
    ''' including markup, without checks.
    ''' </summary>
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
    ''' The setter stores only the number. A caller who assigns a count but leaves
    ''' CommentCountSpecified False sends no CommentCount element, because XmlSerializer drops the
    ''' member when its Specified partner is False.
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
    ''' XmlIgnore keeps this flag out of the XML itself, while XmlSerializer still finds it by its
    ''' "&lt;member&gt;Specified" name. After a response is read, False here means the element was
    ''' missing, not that the count is zero.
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
    
    ''' <summary>
    ''' Serialized as a nested element of the Name type. Nothing produces xsi:nil and does not omit
    ''' the element.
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
    ''' A Date is written as an xs:dateTime. Its Kind shapes the text: a Utc value gets a trailing
    ''' Z, a Local value gets an offset, and an Unspecified value gets neither.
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
    ''' Must be True for CreatedDate to be written. Reading XML that contains a CreatedDate element
    ''' sets it True, even when that element is nil.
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
    ''' Nested result for attachment rows. When Nothing, it is written as a nil element, since no
    ''' Specified flag exists for reference types.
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
    
    ''' <summary>
    ''' Second person reference, kept apart from CreatedBy. The two objects are never compared or
    ''' merged.
    ''' </summary>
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
    
    ''' <summary>
    ''' With IsDeleted = False and the flag True, the output is
    ''' &lt;IsDeleted&gt;false&lt;/IsDeleted&gt;. With the flag False, the element is omitted, so
    ''' the receiver cannot tell False from unset.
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
    ''' Part of the same value-plus-flag pair. Copying IsDeleted from one record to another without
    ''' also copying this flag loses the value on the next serialization.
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
    ''' Nullable Boolean with its own flag below. Its value has no effect on how Body is stored or
    ''' serialized in this class.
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
    ''' Behaves like CreatedDate. Nothing orders the two dates, so a later CreatedDate than
    ''' LastModifiedDate passes through unchanged.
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
    ''' Number of likes as an independent scalar. Setting it to 5 while FeedLikes holds two rows
    ''' serializes both values as given.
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
    
    ''' <summary>
    ''' Has the same role as CommentCountSpecified. Leaving it False after setting LikeCount sends
    ''' no LikeCount element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held as a String. No URI parsing or format check happens before serialization.
    ''' </summary>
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
    ''' Typed as ContentDocument rather than as the base sObject, so XmlSerializer writes it using
    ''' that type's own members.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As ContentDocument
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
    
    ''' <summary>
    ''' Id of a related record, with no object counterpart in this class. It is serialized as a nil
    ''' element when Nothing.
    ''' </summary>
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
    ''' Paired with SystemModstampSpecified like the other dates. The value is stored as given and
    ''' never updated by this class on change.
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
    ''' Free-form String. Any text is accepted and sent, with no enumeration or check against known
    ''' values.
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
    
    ''' <summary>
    ''' Plain String like Type. A nil element is written when Nothing.
    ''' </summary>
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
''' Record for one view of a distribution. It follows the same value-and-flag scheme as the feed
''' class, but its creator is typed as User, where the feed class uses Name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentDistributionView
    Inherits sObject
    
    ''' <summary>
    ''' The creator is a User object here. Code moving creators between this class and
    ''' ContentDocumentFeed cannot assign one field to the other, because their types differ.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object form of the distribution being viewed. It is not synchronized with
    ''' distributionIdField.
    ''' </summary>
    Private distributionField As ContentDistribution
    
    Private distributionIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Tri-state download marker. It only takes effect in the XML when isDownloadFieldSpecified is
    ''' True.
    ''' </summary>
    Private isDownloadField As System.Nullable(Of Boolean)
    
    Private isDownloadFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same pattern as isDownloadField. Nothing, True and False are all distinct, and the flag
    ''' decides whether any of them is sent.
    ''' </summary>
    Private isInternalField As System.Nullable(Of Boolean)
    
    Private isInternalFieldSpecified As Boolean
    
    ''' <summary>
    ''' Reference to another view, held only as an Id string with no object counterpart.
    ''' </summary>
    Private parentViewIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Writes a nested User element, or xsi:nil when Nothing.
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
    ''' Getter and setter share the reference with the caller, so changes made through the returned
    ''' object show up in this record.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Distribution() As ContentDistribution
        Get
            Return Me.distributionField
        End Get
        Set
            Me.distributionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DistributionId() As String
        Get
            Return Me.distributionIdField
        End Get
        Set
            Me.distributionIdField = value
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
    ''' Example: with IsDownload = True and IsDownloadSpecified = True, the output is
    ''' &lt;IsDownload&gt;true&lt;/IsDownload&gt;. Setting IsDownload to Nothing while the flag
    ''' stays True produces a nil element instead.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDownload() As System.Nullable(Of Boolean)
        Get
            Return Me.isDownloadField
        End Get
        Set
            Me.isDownloadField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDownloadSpecified() As Boolean
        Get
            Return Me.isDownloadFieldSpecified
        End Get
        Set
            Me.isDownloadFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stores the value only. IsInternalSpecified has to be set separately for it to appear in the
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsInternal() As System.Nullable(Of Boolean)
        Get
            Return Me.isInternalField
        End Get
        Set
            Me.isInternalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsInternalSpecified() As Boolean
        Get
            Return Me.isInternalFieldSpecified
        End Get
        Set
            Me.isInternalFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain String pass-through. An empty string is written as an empty element, unlike Nothing,
    ''' which gives xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentViewId() As String
        Get
            Return Me.parentViewIdField
        End Get
        Set
            Me.parentViewIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The final date/flag pair of this class. It obeys the same Kind rules as CreatedDate.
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
End Class

''' <summary>
''' Sharing record for a content version. It has the most columns of the four classes, and eight of
''' them are Boolean preferences, each with its own Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentDistribution
    Inherits sObject
    
    ''' <summary>
    ''' Nested result for child view rows. ViewCount is kept separately, and no code counts these
    ''' rows into it.
    ''' </summary>
    Private contentDistributionViewsField As QueryResult
    
    Private contentDocumentIdField As String
    
    ''' <summary>
    ''' The three URL fields are Strings that are stored and sent verbatim, with no parsing.
    ''' </summary>
    Private contentDownloadUrlField As String
    
    ''' <summary>
    ''' Object form of the version being shared. It is independent of contentVersionIdField.
    ''' </summary>
    Private contentVersionField As ContentVersion
    
    Private contentVersionIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private distributionPublicUrlField As String
    
    ''' <summary>
    ''' The class does not tie this date to preferencesExpiresField. A caller can send an expiry
    ''' date while that preference is False or unset.
    ''' </summary>
    Private expiryDateField As System.Nullable(Of Date)
    
    Private expiryDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' First and last view dates are independent Nullable values. No ordering between them is
    ''' enforced.
    ''' </summary>
    Private firstViewDateField As System.Nullable(Of Date)
    
    Private firstViewDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastViewDateField As System.Nullable(Of Date)
    
    Private lastViewDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private ownerField As User
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' Held as a plain String and written as an ordinary element whenever set. Nothing produces a
    ''' nil element.
    ''' </summary>
    Private passwordField As String
    
    Private pdfDownloadUrlField As String
    
    ''' <summary>
    ''' Each of the eight preference fields from here down is a Nullable Boolean with its own flag.
    ''' Only those whose flag is True appear in the XML.
    ''' </summary>
    Private preferencesAllowOriginalDownloadField As System.Nullable(Of Boolean)
    
    Private preferencesAllowOriginalDownloadFieldSpecified As Boolean
    
    Private preferencesAllowPDFDownloadField As System.Nullable(Of Boolean)
    
    Private preferencesAllowPDFDownloadFieldSpecified As Boolean
    
    Private preferencesAllowViewInBrowserField As System.Nullable(Of Boolean)
    
    Private preferencesAllowViewInBrowserFieldSpecified As Boolean
    
    Private preferencesExpiresField As System.Nullable(Of Boolean)
    
    Private preferencesExpiresFieldSpecified As Boolean
    
    Private preferencesLinkLatestVersionField As System.Nullable(Of Boolean)
    
    Private preferencesLinkLatestVersionFieldSpecified As Boolean
    
    Private preferencesNotifyOnVisitField As System.Nullable(Of Boolean)
    
    Private preferencesNotifyOnVisitFieldSpecified As Boolean
    
    Private preferencesNotifyRndtnCompleteField As System.Nullable(Of Boolean)
    
    Private preferencesNotifyRndtnCompleteFieldSpecified As Boolean
    
    ''' <summary>
    ''' No link exists between this flag and passwordField. Either can be set without the other.
    ''' </summary>
    Private preferencesPasswordRequiredField As System.Nullable(Of Boolean)
    
    Private preferencesPasswordRequiredFieldSpecified As Boolean
    
    ''' <summary>
    ''' Related record as a Name object, paired with relatedRecordIdField but not synchronized with
    ''' it.
    ''' </summary>
    Private relatedRecordField As Name
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Count stored as given. It is written only when viewCountFieldSpecified is True.
    ''' </summary>
    Private viewCountField As System.Nullable(Of Integer)
    
    Private viewCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Writes a nested QueryResult, or xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDistributionViews() As QueryResult
        Get
            Return Me.contentDistributionViewsField
        End Get
        Set
            Me.contentDistributionViewsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set
            Me.contentDocumentIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDownloadUrl() As String
        Get
            Return Me.contentDownloadUrlField
        End Get
        Set
            Me.contentDownloadUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property shares its name with its type. Inside this class, ContentVersion in a type
    ''' position still resolves to the class, so the declaration compiles.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentVersionId() As String
        Get
            Return Me.contentVersionIdField
        End Get
        Set
            Me.contentVersionIdField = value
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
    Public Property DistributionPublicUrl() As String
        Get
            Return Me.distributionPublicUrlField
        End Get
        Set
            Me.distributionPublicUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The stored date is sent only when ExpiryDateSpecified is True. Setting this alone leaves the
    ''' element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExpiryDate() As System.Nullable(Of Date)
        Get
            Return Me.expiryDateField
        End Get
        Set
            Me.expiryDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True with ExpiryDate. Reading XML that contains ExpiryDate sets it True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpiryDateSpecified() As Boolean
        Get
            Return Me.expiryDateFieldSpecified
        End Get
        Set
            Me.expiryDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FirstViewDate() As System.Nullable(Of Date)
        Get
            Return Me.firstViewDateField
        End Get
        Set
            Me.firstViewDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FirstViewDateSpecified() As Boolean
        Get
            Return Me.firstViewDateFieldSpecified
        End Get
        Set
            Me.firstViewDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Tri-state. Nothing with the flag True gives a nil element, and the flag False omits the
    ''' element.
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
    ''' Another User reference, separate from CreatedBy and Owner.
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
    Public Property LastViewDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewDateField
        End Get
        Set
            Me.lastViewDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewDateSpecified() As Boolean
        Get
            Return Me.lastViewDateFieldSpecified
        End Get
        Set
            Me.lastViewDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A String property named Name. The class-level type Name used by RelatedRecord is a different
    ''' thing, and the two do not interact.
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
    
    ''' <summary>
    ''' Owner object, not kept in step with OwnerId.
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
    ''' Pass-through for passwordField. Its value is returned and serialized exactly as stored.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PdfDownloadUrl() As String
        Get
            Return Me.pdfDownloadUrlField
        End Get
        Set
            Me.pdfDownloadUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Preference value whose partner flag below decides whether it is sent. Example: True with the
    ''' flag False sends nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesAllowOriginalDownload() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesAllowOriginalDownloadField
        End Get
        Set
            Me.preferencesAllowOriginalDownloadField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesAllowOriginalDownloadSpecified() As Boolean
        Get
            Return Me.preferencesAllowOriginalDownloadFieldSpecified
        End Get
        Set
            Me.preferencesAllowOriginalDownloadFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesAllowPDFDownload() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesAllowPDFDownloadField
        End Get
        Set
            Me.preferencesAllowPDFDownloadField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesAllowPDFDownloadSpecified() As Boolean
        Get
            Return Me.preferencesAllowPDFDownloadFieldSpecified
        End Get
        Set
            Me.preferencesAllowPDFDownloadFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesAllowViewInBrowser() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesAllowViewInBrowserField
        End Get
        Set
            Me.preferencesAllowViewInBrowserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesAllowViewInBrowserSpecified() As Boolean
        Get
            Return Me.preferencesAllowViewInBrowserFieldSpecified
        End Get
        Set
            Me.preferencesAllowViewInBrowserFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' When PreferencesExpires = True is set without PreferencesExpiresSpecified, no element is
    ''' written. ExpiryDate is unaffected either way.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesExpires() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesExpiresField
        End Get
        Set
            Me.preferencesExpiresField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesExpiresSpecified() As Boolean
        Get
            Return Me.preferencesExpiresFieldSpecified
        End Get
        Set
            Me.preferencesExpiresFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another preference that follows the same value-and-flag rule. No other member reads it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesLinkLatestVersion() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesLinkLatestVersionField
        End Get
        Set
            Me.preferencesLinkLatestVersionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesLinkLatestVersionSpecified() As Boolean
        Get
            Return Me.preferencesLinkLatestVersionFieldSpecified
        End Get
        Set
            Me.preferencesLinkLatestVersionFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesNotifyOnVisit() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesNotifyOnVisitField
        End Get
        Set
            Me.preferencesNotifyOnVisitField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesNotifyOnVisitSpecified() As Boolean
        Get
            Return Me.preferencesNotifyOnVisitFieldSpecified
        End Get
        Set
            Me.preferencesNotifyOnVisitFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and sent like the other preferences. Its value changes nothing else in the class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesNotifyRndtnComplete() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesNotifyRndtnCompleteField
        End Get
        Set
            Me.preferencesNotifyRndtnCompleteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesNotifyRndtnCompleteSpecified() As Boolean
        Get
            Return Me.preferencesNotifyRndtnCompleteFieldSpecified
        End Get
        Set
            Me.preferencesNotifyRndtnCompleteFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of Password. Setting True here does not require, create or check a Password
    ''' value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesPasswordRequired() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesPasswordRequiredField
        End Get
        Set
            Me.preferencesPasswordRequiredField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesPasswordRequiredSpecified() As Boolean
        Get
            Return Me.preferencesPasswordRequiredFieldSpecified
        End Get
        Set
            Me.preferencesPasswordRequiredFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested Name element, or xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecord() As Name
        Get
            Return Me.relatedRecordField
        End Get
        Set
            Me.relatedRecordField = value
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
    ''' Example: ViewCount = 12 with ViewCountSpecified = True gives
    ''' &lt;ViewCount&gt;12&lt;/ViewCount&gt;. With the flag False, nothing is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ViewCount() As System.Nullable(Of Integer)
        Get
            Return Me.viewCountField
        End Get
        Set
            Me.viewCountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ViewCountSpecified() As Boolean
        Get
            Return Me.viewCountFieldSpecified
        End Get
        Set
            Me.viewCountFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Tag attached to a contact. It has the smallest column set of the four classes and carries both a
''' Contact object and a tag definition object, each beside its Id.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContactTag
    Inherits sObject
    
    ''' <summary>
    ''' Creation date with a flag. As elsewhere, the flag alone decides whether the element is
    ''' written.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Tagged contact as an object. It is independent of itemIdField, and no code here copies the
    ''' Id out of it.
    ''' </summary>
    Private itemField As Contact
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Definition object beside tagDefinitionIdField. The two are stored and sent separately.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    ''' <summary>
    ''' Tag type as free text. No set of allowed values is checked.
    ''' </summary>
    Private typeField As String
    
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
    ''' Writes a nested Contact element, or xsi:nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Contact
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A String with no length or content check. An empty string and Nothing serialize differently.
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
    ''' The property shares its name with its type, and VB resolves the type position to the class,
    ''' as with ContentVersion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain pass-through of the type text. It is written as a nil element when Nothing.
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
