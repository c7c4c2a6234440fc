' Defines three XML-serializable records, Reply, Community and Question, each inheriting sObject,
' that XmlSerializer maps to and from elements in the urn:sobject.enterprise.soap.sforce.com
' namespace. Every property only reads or writes a private backing field, so nothing is validated,
' computed or kept in step here; the attributes alone decide what reaches the XML. Value-typed
' members are Nullable and each is paired with an XmlIgnore'd Specified flag, which the serializer
' reads to decide whether to write the element at all and sets when it reads one. The records
' point at each other (a Reply to its Question and Community, a Question to its best and last
' Reply, a Community to a Network), and one-to-many links are held as QueryResult values.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Reply record. The XmlType namespace puts the type and its elements in the sobject enterprise
''' namespace, so a reader using another namespace finds none of these elements. Serializable lets
''' runtime formatters copy every private field, Specified flags included. DebuggerStepThrough makes
''' the debugger step over these accessors instead of into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Reply
    Inherits sObject
    
    ''' <summary>
    ''' Reference-typed fields such as this one have no Specified partner, so Nothing is their only
    ''' "absent" state. Because the property carries IsNullable true, a Nothing value is written as
    ''' an empty element marked xsi:nil="true" rather than being left out.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Holds the nested Community object, which is serialized in full as a child element. It is
    ''' kept separately from communityIdField below, and setting one never updates the other.
    ''' </summary>
    Private communityField As Community
    
    ''' <summary>
    ''' Identifier string for the same link as communityField. A caller that fills only Community
    ''' sends CommunityId as nil, and the two values can disagree, because no code here compares
    ''' them.
    ''' </summary>
    Private communityIdField As String
    
    ''' <summary>
    ''' Nested User object for the creator, serialized in full. It is kept apart from
    ''' createdByIdField, following the same object-plus-identifier pattern as Community and
    ''' CommunityId.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that "no value" can be told apart from Date.MinValue. On its own it does not
    ''' decide whether the element is written; createdDateFieldSpecified does.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Presence flag for createdDateField. For example, CreatedDate = some date with this flag
    ''' False writes no CreatedDate element at all; with the flag True the element is written; and
    ''' with the flag True but CreatedDate = Nothing, an xsi:nil element is written.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private creatorFullPhotoUrlField As String
    
    Private creatorNameField As String
    
    Private creatorSmallPhotoUrlField As String
    
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Integer count, Nullable so that a missing value stays Nothing instead of 0. For example,
    ''' reading XML with no DownVotes element leaves this Nothing and downVotesFieldSpecified False,
    ''' whereas reading &lt;DownVotes&gt;0&lt;/DownVotes&gt; gives 0 with the flag True.
    ''' </summary>
    Private downVotesField As System.Nullable(Of Integer)
    
    Private downVotesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three-valued Boolean (True, False or Nothing). Reading .Value when it holds Nothing throws
    ''' InvalidOperationException, so consumers should test HasValue or the Specified flag first.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private numReportAbusesField As System.Nullable(Of Integer)
    
    Private numReportAbusesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Child collection carried as a QueryResult rather than an array. Each of the three
    ''' QueryResult members on Reply is an independent reference, and any of them may be Nothing.
    ''' </summary>
    Private postsField As QueryResult
    
    ''' <summary>
    ''' Back-reference to the parent Question. A Question can in turn point at this Reply through
    ''' BestReply or LastReply, and XmlSerializer throws when it meets a circular reference, so a
    ''' graph that links both ways cannot be written.
    ''' </summary>
    Private questionField As Question
    
    Private questionIdField As String
    
    Private replyReportAbusesField As QueryResult
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private upVotesField As System.Nullable(Of Integer)
    
    Private upVotesFieldSpecified As Boolean
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Stored as a Double and never worked out from the vote counts. For example, UpVotes = 7 and
    ''' DownVotes = 2 leave VoteTotal unchanged (Nothing if it was never set); it carries only what
    ''' the incoming data or the caller put there.
    ''' </summary>
    Private voteTotalField As System.Nullable(Of Double)
    
    Private voteTotalFieldSpecified As Boolean
    
    Private votesField As QueryResult
    
    ''' <summary>
    ''' With no ElementName given, the element name is taken from the property name, so renaming
    ''' Body renames the XML element. XmlSerializer skips unknown elements without error, so old
    ''' data would then load with this value silently Nothing.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Community() As Community
        Get
            Return Me.communityField
        End Get
        Set
            Me.communityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommunityId() As String
        Get
            Return Me.communityIdField
        End Get
        Set
            Me.communityIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' Stores the caller's User reference itself, so changes made later through that same
            ' reference show up here and in any later serialization.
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
            ' Returns the Nullable by value. Changing the returned copy does not alter the stored
            ' date; assign through the setter instead.
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with CreatedDate
    ''' only by the name pattern "&lt;member&gt;Specified", so renaming either property breaks the
    ''' pairing without any error.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Only this setter changes the flag; assigning CreatedDate leaves it as it was. A
            ' caller who sets a value and wants it sent must set this to True as well.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorFullPhotoUrl() As String
        Get
            Return Me.creatorFullPhotoUrlField
        End Get
        Set
            Me.creatorFullPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorName() As String
        Get
            Return Me.creatorNameField
        End Get
        Set
            Me.creatorNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorSmallPhotoUrl() As String
        Get
            Return Me.creatorSmallPhotoUrlField
        End Get
        Set
            Me.creatorSmallPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DownVotes() As System.Nullable(Of Integer)
        Get
            Return Me.downVotesField
        End Get
        Set
            Me.downVotesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set to True by the serializer when an incoming document contains a DownVotes element. It
    ''' stays False when the element is missing, and on output it decides whether the element is
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DownVotesSpecified() As Boolean
        Get
            Return Me.downVotesFieldSpecified
        End Get
        Set
            Me.downVotesFieldSpecified = value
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
    
    ''' <summary>
    ''' A Reply read from XML without an IsDeleted element ends up with IsDeleted = Nothing and this
    ''' flag False, so the two together separate "not sent" from "sent as nil".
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
    
    ''' <summary>
    ''' Date values are written as xs:dateTime. XmlSerializer writes the offset according to
    ''' DateTimeKind, so a Utc value ends in "Z", a Local value carries the machine offset and an
    ''' Unspecified value has no zone.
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
    ''' Plain string copied straight to and from the element; length and format are not checked
    ''' here.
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
    ''' Count kept apart from ReplyReportAbuses. Nothing here counts that collection to fill this
    ''' number, so the two can differ.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumReportAbuses() As System.Nullable(Of Integer)
        Get
            Return Me.numReportAbusesField
        End Get
        Set
            Me.numReportAbusesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumReportAbusesSpecified() As Boolean
        Get
            Return Me.numReportAbusesFieldSpecified
        End Get
        Set
            Me.numReportAbusesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Posts() As QueryResult
        Get
            Return Me.postsField
        End Get
        Set
            Me.postsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Question() As Question
        Get
            Return Me.questionField
        End Get
        Set
            Me.questionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionId() As String
        Get
            Return Me.questionIdField
        End Get
        Set
            Me.questionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' One-to-many link held as a QueryResult. IsNullable true means Nothing is written as xsi:nil
    ''' rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyReportAbuses() As QueryResult
        Get
            Return Me.replyReportAbusesField
        End Get
        Set
            Me.replyReportAbusesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date is written only when SystemModstampSpecified is True, even if this holds a value. The
    ''' same pairing rule applies to every Specified flag in these classes.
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
    Public Property UpVotes() As System.Nullable(Of Integer)
        Get
            Return Me.upVotesField
        End Get
        Set
            Me.upVotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UpVotesSpecified() As Boolean
        Get
            Return Me.upVotesFieldSpecified
        End Get
        Set
            Me.upVotesFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested UserRecordAccess object serialized as a child element. It is stored and returned as
    ''' the same reference the caller supplied.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Double, unlike the Integer vote counts. Its element name is VoteTotal, while Question's
    ''' matching member is named VoteScore, so the two types do not share an element name for this
    ''' value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VoteTotal() As System.Nullable(Of Double)
        Get
            Return Me.voteTotalField
        End Get
        Set
            Me.voteTotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VoteTotalSpecified() As Boolean
        Get
            Return Me.voteTotalFieldSpecified
        End Get
        Set
            Me.voteTotalFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last member of Reply. Like Posts and ReplyReportAbuses it holds a QueryResult reference, and
    ''' no Specified flag is involved.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Votes() As QueryResult
        Get
            Return Me.votesField
        End Get
        Set
            Me.votesField = value
        End Set
    End Property
End Class

''' <summary>
''' Community record, used by both Reply.Community and Question.Community. It carries the same
''' attributes and inheritance as Reply and follows the same pattern: reference members nil-able,
''' value members Nullable and paired with a Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Community
    Inherits sObject
    
    ''' <summary>
    ''' Nullable Boolean; with canCreateCaseFieldSpecified False it is never written, whatever it
    ''' holds.
    ''' </summary>
    Private canCreateCaseField As System.Nullable(Of Boolean)
    
    Private canCreateCaseFieldSpecified As Boolean
    
    ''' <summary>
    ''' Child collection held as a QueryResult. It may be Nothing, in which case an xsi:nil element
    ''' is written.
    ''' </summary>
    Private chatterAnswersReputationLevelsField As QueryResult
    
    ''' <summary>
    ''' Creator as a full User object, kept separately from createdByIdField; neither is set from
    ''' the other.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private dataCategoryNameField As String
    
    Private descriptionField As String
    
    Private hasChatterServiceField As System.Nullable(Of Boolean)
    
    Private hasChatterServiceFieldSpecified As Boolean
    
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private isPublishedField As System.Nullable(Of Boolean)
    
    Private isPublishedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string; it has no Specified flag, so only Nothing (written as nil) marks it absent.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Nested Network object. Like the other object-plus-identifier pairs, it is kept separately
    ''' from networkIdField.
    ''' </summary>
    Private networkField As Network
    
    Private networkIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element name CanCreateCase comes from the property name; the CanCreateCaseSpecified
    ''' property next to it governs whether the element appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanCreateCase() As System.Nullable(Of Boolean)
        Get
            Return Me.canCreateCaseField
        End Get
        Set
            Me.canCreateCaseField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CanCreateCaseSpecified() As Boolean
        Get
            Return Me.canCreateCaseFieldSpecified
        End Get
        Set
            Me.canCreateCaseFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Collection property with no Specified partner; assigning Nothing still produces an element,
    ''' marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChatterAnswersReputationLevels() As QueryResult
        Get
            Return Me.chatterAnswersReputationLevelsField
        End Get
        Set
            Me.chatterAnswersReputationLevelsField = value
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
    
    ''' <summary>
    ''' String copied as is. No check ties it to any category list here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataCategoryName() As String
        Get
            Return Me.dataCategoryNameField
        End Get
        Set
            Me.dataCategoryNameField = value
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
    ''' Nullable Boolean written only when HasChatterServiceSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasChatterService() As System.Nullable(Of Boolean)
        Get
            Return Me.hasChatterServiceField
        End Get
        Set
            Me.hasChatterServiceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasChatterServiceSpecified() As Boolean
        Get
            Return Me.hasChatterServiceFieldSpecified
        End Get
        Set
            Me.hasChatterServiceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsActive and IsPublished are separate flags; nothing here stops a Community being published
    ''' but inactive, or the reverse.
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
    Public Property IsPublished() As System.Nullable(Of Boolean)
        Get
            Return Me.isPublishedField
        End Get
        Set
            Me.isPublishedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPublishedSpecified() As Boolean
        Get
            Return Me.isPublishedFieldSpecified
        End Get
        Set
            Me.isPublishedFieldSpecified = value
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
    
    ''' <summary>
    ''' Identifier half of the LastModifiedBy pair; assigning LastModifiedBy does not fill this.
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
    ''' Returns the stored Network reference itself. Mutating it changes what this Community will
    ''' serialize.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set
            Me.networkField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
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
    
    ''' <summary>
    ''' Presence flag for SystemModstamp. It defaults to False, so a new Community sends no
    ''' SystemModstamp until a caller sets this.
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
''' Question record. It links to Community, RecordType and to Reply through BestReply and LastReply,
''' and holds Replies, Cases, Votes and other children as QueryResult values. Because Reply.Question
''' links back, an object graph built both ways can loop, and XmlSerializer rejects loops.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Question
    Inherits sObject
    
    ''' <summary>
    ''' Full Reply object for the best answer. It is kept separately from bestReplyIdField, and
    ''' nothing checks that it appears in repliesField.
    ''' </summary>
    Private bestReplyField As Reply
    
    Private bestReplyIdField As String
    
    ''' <summary>
    ''' User who picked the best reply, held as an object beside its identifier string in
    ''' bestReplySelectedByIdField.
    ''' </summary>
    Private bestReplySelectedByField As User
    
    Private bestReplySelectedByIdField As String
    
    Private bodyField As String
    
    ''' <summary>
    ''' Child collection as a QueryResult; Nothing is written as xsi:nil.
    ''' </summary>
    Private casesField As QueryResult
    
    Private communityField As Community
    
    Private communityIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private creatorFullPhotoUrlField As String
    
    Private creatorNameField As String
    
    Private creatorSmallPhotoUrlField As String
    
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Another QueryResult child collection, independent of the string DataCategoryName on
    ''' Community.
    ''' </summary>
    Private dataCategorySelectionsField As QueryResult
    
    ''' <summary>
    ''' Nullable Boolean with its own Specified flag in the next field.
    ''' </summary>
    Private hasSingleFieldForContentField As System.Nullable(Of Boolean)
    
    Private hasSingleFieldForContentFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable date that is written only when lastReferencedDateFieldSpecified is True.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' LastReply, LastReplyDate and LastReplyId are three separate fields. For example, setting
    ''' LastReply to a Reply whose CreatedDate is some date leaves LastReplyDate and LastReplyId
    ''' untouched, so they stay Nothing until set.
    ''' </summary>
    Private lastReplyField As Reply
    
    Private lastReplyDateField As System.Nullable(Of Date)
    
    Private lastReplyDateFieldSpecified As Boolean
    
    Private lastReplyIdField As String
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept apart from numReportAbusesField. Neither value is computed from the other or from any
    ''' collection.
    ''' </summary>
    Private mostReportAbusesOnReplyField As System.Nullable(Of Integer)
    
    Private mostReportAbusesOnReplyFieldSpecified As Boolean
    
    ''' <summary>
    ''' Count stored as given. It is not the length of repliesField; for example, a Question holding
    ''' 3 replies in Replies can still have NumReplies = Nothing if it was never set.
    ''' </summary>
    Private numRepliesField As System.Nullable(Of Integer)
    
    Private numRepliesFieldSpecified As Boolean
    
    Private numReportAbusesField As System.Nullable(Of Integer)
    
    Private numReportAbusesFieldSpecified As Boolean
    
    Private numSubscriptionsField As System.Nullable(Of Integer)
    
    Private numSubscriptionsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string; no set of allowed values is enforced here.
    ''' </summary>
    Private originField As String
    
    Private postsField As QueryResult
    
    Private priorityField As String
    
    Private questionReportAbusesField As QueryResult
    
    ''' <summary>
    ''' Nested RecordType object paired with recordTypeIdField, with no syncing between them.
    ''' </summary>
    Private recordTypeField As RecordType
    
    Private recordTypeIdField As String
    
    Private repliesField As QueryResult
    
    Private subscriptionsField As QueryResult
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    Private upVotesField As System.Nullable(Of Integer)
    
    Private upVotesFieldSpecified As Boolean
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Double, paired with voteScoreFieldSpecified. It is not derived from upVotesField.
    ''' </summary>
    Private voteScoreField As System.Nullable(Of Double)
    
    Private voteScoreFieldSpecified As Boolean
    
    Private votesField As QueryResult
    
    ''' <summary>
    ''' Assigning a Reply whose Question property points back to this Question creates a cycle that
    ''' XmlSerializer will refuse to write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BestReply() As Reply
        Get
            Return Me.bestReplyField
        End Get
        Set
            Me.bestReplyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BestReplyId() As String
        Get
            Return Me.bestReplyIdField
        End Get
        Set
            Me.bestReplyIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BestReplySelectedBy() As User
        Get
            Return Me.bestReplySelectedByField
        End Get
        Set
            Me.bestReplySelectedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BestReplySelectedById() As String
        Get
            Return Me.bestReplySelectedByIdField
        End Get
        Set
            Me.bestReplySelectedByIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Cases() As QueryResult
        Get
            Return Me.casesField
        End Get
        Set
            Me.casesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Community() As Community
        Get
            Return Me.communityField
        End Get
        Set
            Me.communityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommunityId() As String
        Get
            Return Me.communityIdField
        End Get
        Set
            Me.communityIdField = value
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
    Public Property CreatorFullPhotoUrl() As String
        Get
            Return Me.creatorFullPhotoUrlField
        End Get
        Set
            Me.creatorFullPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorName() As String
        Get
            Return Me.creatorNameField
        End Get
        Set
            Me.creatorNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorSmallPhotoUrl() As String
        Get
            Return Me.creatorSmallPhotoUrlField
        End Get
        Set
            Me.creatorSmallPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataCategorySelections() As QueryResult
        Get
            Return Me.dataCategorySelectionsField
        End Get
        Set
            Me.dataCategorySelectionsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Boolean emitted only when HasSingleFieldForContentSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasSingleFieldForContent() As System.Nullable(Of Boolean)
        Get
            Return Me.hasSingleFieldForContentField
        End Get
        Set
            Me.hasSingleFieldForContentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasSingleFieldForContentSpecified() As Boolean
        Get
            Return Me.hasSingleFieldForContentFieldSpecified
        End Get
        Set
            Me.hasSingleFieldForContentFieldSpecified = value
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
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored reference only; assigning it does not update LastReplyDate or LastReplyId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReply() As Reply
        Get
            Return Me.lastReplyField
        End Get
        Set
            Me.lastReplyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as xs:dateTime when LastReplyDateSpecified is True; its offset depends on
    ''' DateTimeKind.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReplyDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReplyDateField
        End Get
        Set
            Me.lastReplyDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReplyDateSpecified() As Boolean
        Get
            Return Me.lastReplyDateFieldSpecified
        End Get
        Set
            Me.lastReplyDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReplyId() As String
        Get
            Return Me.lastReplyIdField
        End Get
        Set
            Me.lastReplyIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MostReportAbusesOnReply() As System.Nullable(Of Integer)
        Get
            Return Me.mostReportAbusesOnReplyField
        End Get
        Set
            Me.mostReportAbusesOnReplyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MostReportAbusesOnReplySpecified() As Boolean
        Get
            Return Me.mostReportAbusesOnReplyFieldSpecified
        End Get
        Set
            Me.mostReportAbusesOnReplyFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The setter stores the count as given and does not set NumRepliesSpecified, which must be set
    ''' separately for the value to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumReplies() As System.Nullable(Of Integer)
        Get
            Return Me.numRepliesField
        End Get
        Set
            Me.numRepliesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumRepliesSpecified() As Boolean
        Get
            Return Me.numRepliesFieldSpecified
        End Get
        Set
            Me.numRepliesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumReportAbuses() As System.Nullable(Of Integer)
        Get
            Return Me.numReportAbusesField
        End Get
        Set
            Me.numReportAbusesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumReportAbusesSpecified() As Boolean
        Get
            Return Me.numReportAbusesFieldSpecified
        End Get
        Set
            Me.numReportAbusesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumSubscriptions() As System.Nullable(Of Integer)
        Get
            Return Me.numSubscriptionsField
        End Get
        Set
            Me.numSubscriptionsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumSubscriptionsSpecified() As Boolean
        Get
            Return Me.numSubscriptionsFieldSpecified
        End Get
        Set
            Me.numSubscriptionsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' String element named Origin; any text, including an empty string, is written as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Origin() As String
        Get
            Return Me.originField
        End Get
        Set
            Me.originField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Posts() As QueryResult
        Get
            Return Me.postsField
        End Get
        Set
            Me.postsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String element named Priority; no range or list check is applied.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Priority() As String
        Get
            Return Me.priorityField
        End Get
        Set
            Me.priorityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionReportAbuses() As QueryResult
        Get
            Return Me.questionReportAbusesField
        End Get
        Set
            Me.questionReportAbusesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored RecordType reference, which may be Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordType() As RecordType
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordTypeId() As String
        Get
            Return Me.recordTypeIdField
        End Get
        Set
            Me.recordTypeIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Replies() As QueryResult
        Get
            Return Me.repliesField
        End Get
        Set
            Me.repliesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subscriptions() As QueryResult
        Get
            Return Me.subscriptionsField
        End Get
        Set
            Me.subscriptionsField = value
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
    ''' Title is separate from Body; both are plain strings with nil used for Nothing.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UpVotes() As System.Nullable(Of Integer)
        Get
            Return Me.upVotesField
        End Get
        Set
            Me.upVotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UpVotesSpecified() As Boolean
        Get
            Return Me.upVotesFieldSpecified
        End Get
        Set
            Me.upVotesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VoteScore() As System.Nullable(Of Double)
        Get
            Return Me.voteScoreField
        End Get
        Set
            Me.voteScoreField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer pairs this flag with VoteScore by name. It defaults to False, so VoteScore is
    ''' omitted until this is set True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VoteScoreSpecified() As Boolean
        Get
            Return Me.voteScoreFieldSpecified
        End Get
        Set
            Me.voteScoreFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last member of Question. It holds a QueryResult of votes, separate from the UpVotes count
    ''' and the VoteScore value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Votes() As QueryResult
        Get
            Return Me.votesField
        End Get
        Set
            Me.votesField = value
        End Set
    End Property
End Class
