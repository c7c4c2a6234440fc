' Defines XML-serializable record classes for four object types in the
' urn:sobject.enterprise.soap.sforce.com namespace, each inheriting sObject and holding only
' private backing fields behind plain Get/Set properties. XmlSerializer maps each public property
' to an element with the same name, so the property names are the wire names. Each Nullable
' property is paired with an XmlIgnore'd flag named after it plus "Specified"; the flag decides
' whether the element is written and records whether it was read. The remaining properties have no
' flag and use IsNullable so that Nothing is written as an xsi:nil element. No member validates,
' converts or keeps related properties in step, so callers must set each value and its flag
' themselves.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Activity counters for one user in one community, carried as fifteen nullable integer counts plus
''' a timestamp. Each count has its own flag, so a message can carry any subset of them.
''' Serializable lets runtime serializers copy the private fields, including the flags.
''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code") keeps
''' the designer from opening the class as a component surface.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChatterAnswersActivity
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for BestAnswerReceivedCount. With no constructor it starts as Nothing, and its
    ''' flag starts as False, so a new instance sends no count until both are set.
    ''' </summary>
    Private bestAnswerReceivedCountField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Pairing flag for the field above. XmlSerializer reads it through the public Specified
    ''' property, never directly, so it only has an effect through that property.
    ''' </summary>
    Private bestAnswerReceivedCountFieldSpecified As Boolean
    
    Private bestAnswerSelectedCountField As System.Nullable(Of Integer)
    
    Private bestAnswerSelectedCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object-typed link with no Specified partner. Whether it is sent depends only on IsNullable:
    ''' Nothing becomes an xsi:nil element rather than being left out.
    ''' </summary>
    Private communityField As Community
    
    ''' <summary>
    ''' Kept apart from communityField; assigning one never updates the other, so a message can
    ''' carry an Id that disagrees with the embedded object.
    ''' </summary>
    Private communityIdField As String
    
    Private questionSubscrCountField As System.Nullable(Of Integer)
    
    Private questionSubscrCountFieldSpecified As Boolean
    
    Private questionSubscrReceivedCountField As System.Nullable(Of Integer)
    
    Private questionSubscrReceivedCountFieldSpecified As Boolean
    
    Private questionUpVotesCountField As System.Nullable(Of Integer)
    
    Private questionUpVotesCountFieldSpecified As Boolean
    
    Private questionUpVotesReceivedCountField As System.Nullable(Of Integer)
    
    Private questionUpVotesReceivedCountFieldSpecified As Boolean
    
    Private questionsCountField As System.Nullable(Of Integer)
    
    Private questionsCountFieldSpecified As Boolean
    
    Private repliesCountField As System.Nullable(Of Integer)
    
    Private repliesCountFieldSpecified As Boolean
    
    Private replyDownVotesCountField As System.Nullable(Of Integer)
    
    Private replyDownVotesCountFieldSpecified As Boolean
    
    Private replyDownVotesReceivedCountField As System.Nullable(Of Integer)
    
    Private replyDownVotesReceivedCountFieldSpecified As Boolean
    
    Private replyUpVotesCountField As System.Nullable(Of Integer)
    
    Private replyUpVotesCountFieldSpecified As Boolean
    
    Private replyUpVotesReceivedCountField As System.Nullable(Of Integer)
    
    Private replyUpVotesReceivedCountFieldSpecified As Boolean
    
    Private reportAbuseOnQuestionsCountField As System.Nullable(Of Integer)
    
    Private reportAbuseOnQuestionsCountFieldSpecified As Boolean
    
    Private reportAbuseOnRepliesCountField As System.Nullable(Of Integer)
    
    Private reportAbuseOnRepliesCountFieldSpecified As Boolean
    
    Private reportAbuseReceivedOnQnCountField As System.Nullable(Of Integer)
    
    Private reportAbuseReceivedOnQnCountFieldSpecified As Boolean
    
    Private reportAbuseReceivedOnReCountField As System.Nullable(Of Integer)
    
    Private reportAbuseReceivedOnReCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Timestamp store; stays Nothing until set or read from XML, and is written as xs:dateTime
    ''' only when its flag is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Embedded user object; as with communityField, nothing links it to userIdField.
    ''' </summary>
    Private userField As User
    
    Private userIdField As String
    
    ''' <summary>
    ''' Element write rule, traced: set the value to 5 with the flag False and nothing is written;
    ''' set the flag True and &lt;BestAnswerReceivedCount&gt;5&lt;/BestAnswerReceivedCount&gt;
    ''' appears; with the flag True and the value Nothing, an element carrying xsi:nil="true" is
    ''' written instead.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BestAnswerReceivedCount() As System.Nullable(Of Integer)
        Get
            Return Me.bestAnswerReceivedCountField
        End Get
        Set
            Me.bestAnswerReceivedCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML, while its exact name, property name plus
    ''' "Specified", is what ties it to BestAnswerReceivedCount. Renaming either one silently breaks
    ''' the pairing, and the count would then be written regardless of the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BestAnswerReceivedCountSpecified() As Boolean
        Get
            Return Me.bestAnswerReceivedCountFieldSpecified
        End Get
        Set
            Me.bestAnswerReceivedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The setter stores any Integer as given, negative values included; no range or consistency
    ''' check against the other counts is made here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BestAnswerSelectedCount() As System.Nullable(Of Integer)
        Get
            Return Me.bestAnswerSelectedCountField
        End Get
        Set
            Me.bestAnswerSelectedCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After deserialization this is True when the BestAnswerSelectedCount element was present, and
    ''' stays False when it was absent. Readers can check it to tell "not sent" from "sent".
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BestAnswerSelectedCountSpecified() As Boolean
        Get
            Return Me.bestAnswerSelectedCountFieldSpecified
        End Get
        Set
            Me.bestAnswerSelectedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because the type has no flag partner, an instance serialized with Community left as Nothing
    ''' still emits a Community element marked xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Community() As Community
        Get
            Return Me.communityField
        End Get
        Set
            Me.communityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string, stored without format checks. Nothing is serialized as an xsi:nil element
    ''' because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommunityId() As String
        Get
            Return Me.communityIdField
        End Get
        Set
            Me.communityIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' On read, the element text must parse as a 32-bit Integer; a value such as 2147483648 is out
    ''' of range and makes XmlSerializer throw an InvalidOperationException for the whole message.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionSubscrCount() As System.Nullable(Of Integer)
        Get
            Return Me.questionSubscrCountField
        End Get
        Set
            Me.questionSubscrCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True alongside QuestionSubscrCount, or the assigned count never reaches the
    ''' outgoing XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuestionSubscrCountSpecified() As Boolean
        Get
            Return Me.questionSubscrCountFieldSpecified
        End Get
        Set
            Me.questionSubscrCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same value-plus-flag contract as the other counts. Only the property name distinguishes it
    ''' from QuestionSubscrCount in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionSubscrReceivedCount() As System.Nullable(Of Integer)
        Get
            Return Me.questionSubscrReceivedCountField
        End Get
        Set
            Me.questionSubscrReceivedCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reset this to False to drop the element from a reused instance. Setting only the value to
    ''' Nothing while this stays True sends an explicit nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuestionSubscrReceivedCountSpecified() As Boolean
        Get
            Return Me.questionSubscrReceivedCountFieldSpecified
        End Get
        Set
            Me.questionSubscrReceivedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and returned unchanged. Any arithmetic on vote totals is left to callers, and
    ''' HasValue must be checked before using Value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionUpVotesCount() As System.Nullable(Of Integer)
        Get
            Return Me.questionUpVotesCountField
        End Get
        Set
            Me.questionUpVotesCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for QuestionUpVotesCount; starts False on a new object.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuestionUpVotesCountSpecified() As Boolean
        Get
            Return Me.questionUpVotesCountFieldSpecified
        End Get
        Set
            Me.questionUpVotesCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of QuestionUpVotesCount: setting one count never adjusts another.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionUpVotesReceivedCount() As System.Nullable(Of Integer)
        Get
            Return Me.questionUpVotesReceivedCountField
        End Get
        Set
            Me.questionUpVotesReceivedCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for QuestionUpVotesReceivedCount. XmlIgnore keeps it from becoming an element of its
    ''' own.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuestionUpVotesReceivedCountSpecified() As Boolean
        Get
            Return Me.questionUpVotesReceivedCountFieldSpecified
        End Get
        Set
            Me.questionUpVotesReceivedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: QuestionsCount = 12 with QuestionsCountSpecified = True serializes as
    ''' &lt;QuestionsCount&gt;12&lt;/QuestionsCount&gt;; leave the flag False and the element is
    ''' missing entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuestionsCount() As System.Nullable(Of Integer)
        Get
            Return Me.questionsCountField
        End Get
        Set
            Me.questionsCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for QuestionsCount; set to True by XmlSerializer when the element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuestionsCountSpecified() As Boolean
        Get
            Return Me.questionsCountFieldSpecified
        End Get
        Set
            Me.questionsCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable so that a missing or nil element can be told apart from a real zero; 0 with its
    ''' flag True is written as &lt;RepliesCount&gt;0&lt;/RepliesCount&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RepliesCount() As System.Nullable(Of Integer)
        Get
            Return Me.repliesCountField
        End Get
        Set
            Me.repliesCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for RepliesCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RepliesCountSpecified() As Boolean
        Get
            Return Me.repliesCountFieldSpecified
        End Get
        Set
            Me.repliesCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Accessors do no locking; concurrent writers to one instance see plain field assignments.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyDownVotesCount() As System.Nullable(Of Integer)
        Get
            Return Me.replyDownVotesCountField
        End Get
        Set
            Me.replyDownVotesCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReplyDownVotesCount, with the same omit-or-write rule as the other flags.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReplyDownVotesCountSpecified() As Boolean
        Get
            Return Me.replyDownVotesCountFieldSpecified
        End Get
        Set
            Me.replyDownVotesCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Value store only; the getter returns exactly what the setter or deserializer last placed in
    ''' the field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyDownVotesReceivedCount() As System.Nullable(Of Integer)
        Get
            Return Me.replyDownVotesReceivedCountField
        End Get
        Set
            Me.replyDownVotesReceivedCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReplyDownVotesReceivedCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReplyDownVotesReceivedCountSpecified() As Boolean
        Get
            Return Me.replyDownVotesReceivedCountFieldSpecified
        End Get
        Set
            Me.replyDownVotesReceivedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same Integer range rule on read as the other counts: text outside Int32 fails the whole
    ''' deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyUpVotesCount() As System.Nullable(Of Integer)
        Get
            Return Me.replyUpVotesCountField
        End Get
        Set
            Me.replyUpVotesCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReplyUpVotesCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReplyUpVotesCountSpecified() As Boolean
        Get
            Return Me.replyUpVotesCountFieldSpecified
        End Get
        Set
            Me.replyUpVotesCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized only when its flag is True; see BestAnswerReceivedCount for the traced cases.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyUpVotesReceivedCount() As System.Nullable(Of Integer)
        Get
            Return Me.replyUpVotesReceivedCountField
        End Get
        Set
            Me.replyUpVotesReceivedCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReplyUpVotesReceivedCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReplyUpVotesReceivedCountSpecified() As Boolean
        Get
            Return Me.replyUpVotesReceivedCountFieldSpecified
        End Get
        Set
            Me.replyUpVotesReceivedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Element name is taken from the property name, so renaming this property changes the XML it
    ''' reads and writes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReportAbuseOnQuestionsCount() As System.Nullable(Of Integer)
        Get
            Return Me.reportAbuseOnQuestionsCountField
        End Get
        Set
            Me.reportAbuseOnQuestionsCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReportAbuseOnQuestionsCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReportAbuseOnQuestionsCountSpecified() As Boolean
        Get
            Return Me.reportAbuseOnQuestionsCountFieldSpecified
        End Get
        Set
            Me.reportAbuseOnQuestionsCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' No cross-check against ReportAbuseOnQuestionsCount or the received counts; each is an
    ''' independent value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReportAbuseOnRepliesCount() As System.Nullable(Of Integer)
        Get
            Return Me.reportAbuseOnRepliesCountField
        End Get
        Set
            Me.reportAbuseOnRepliesCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReportAbuseOnRepliesCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReportAbuseOnRepliesCountSpecified() As Boolean
        Get
            Return Me.reportAbuseOnRepliesCountFieldSpecified
        End Get
        Set
            Me.reportAbuseOnRepliesCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The abbreviated name is used verbatim as the element name, so it must match the incoming XML
    ''' exactly, case included.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReportAbuseReceivedOnQnCount() As System.Nullable(Of Integer)
        Get
            Return Me.reportAbuseReceivedOnQnCountField
        End Get
        Set
            Me.reportAbuseReceivedOnQnCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReportAbuseReceivedOnQnCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReportAbuseReceivedOnQnCountSpecified() As Boolean
        Get
            Return Me.reportAbuseReceivedOnQnCountFieldSpecified
        End Get
        Set
            Me.reportAbuseReceivedOnQnCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same verbatim-name rule as ReportAbuseReceivedOnQnCount; a spelling change would leave this
    ''' value Nothing on every read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReportAbuseReceivedOnReCount() As System.Nullable(Of Integer)
        Get
            Return Me.reportAbuseReceivedOnReCountField
        End Get
        Set
            Me.reportAbuseReceivedOnReCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for ReportAbuseReceivedOnReCount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReportAbuseReceivedOnReCountSpecified() As Boolean
        Get
            Return Me.reportAbuseReceivedOnReCountFieldSpecified
        End Get
        Set
            Me.reportAbuseReceivedOnReCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Read and written as an xs:dateTime element; text that does not parse as one makes
    ''' deserialization throw.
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
    ''' Flag for SystemModstamp. Until it is True, an assigned date is not written.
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
    ''' Embedded User with no flag; Nothing becomes an xsi:nil element, and assigning it does not
    ''' touch UserId.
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
    ''' Last member of the class; a plain string written as xsi:nil when Nothing.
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
''' Activity counters for a record under a parent and a network: five nullable integer counts with
''' flags, two string Ids and a timestamp, all following the same value-plus-flag rule as
''' ChatterAnswersActivity.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChatterActivity
    Inherits sObject
    
    ''' <summary>
    ''' Starts as Nothing, and its flag as False; nothing in the class sets either.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    Private commentReceivedCountField As System.Nullable(Of Integer)
    
    Private commentReceivedCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as a plain Integer like the counts; the class does no ranking or ordering with it.
    ''' </summary>
    Private influenceRawRankField As System.Nullable(Of Integer)
    
    Private influenceRawRankFieldSpecified As Boolean
    
    Private likeReceivedCountField As System.Nullable(Of Integer)
    
    Private likeReceivedCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string Id with no flag and no format check.
    ''' </summary>
    Private networkIdField As String
    
    ''' <summary>
    ''' Not checked against NetworkId or any other field.
    ''' </summary>
    Private parentIdField As String
    
    Private postCountField As System.Nullable(Of Integer)
    
    Private postCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Timestamp store paired with the flag on the next line.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Example: CommentCount = 4 with CommentCountSpecified = True writes
    ''' &lt;CommentCount&gt;4&lt;/CommentCount&gt;; with the flag False the element is left out even
    ''' though the value is 4.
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
    ''' XmlIgnore plus the "Specified" name suffix make this the write switch for CommentCount.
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
    ''' Separate from CommentCount; the two are never derived from each other here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentReceivedCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentReceivedCountField
        End Get
        Set
            Me.commentReceivedCountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentReceivedCountSpecified() As Boolean
        Get
            Return Me.commentReceivedCountFieldSpecified
        End Get
        Set
            Me.commentReceivedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and returned as given; an XML value outside the Int32 range fails the whole read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InfluenceRawRank() As System.Nullable(Of Integer)
        Get
            Return Me.influenceRawRankField
        End Get
        Set
            Me.influenceRawRankField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InfluenceRawRankSpecified() As Boolean
        Get
            Return Me.influenceRawRankFieldSpecified
        End Get
        Set
            Me.influenceRawRankFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized under the same flag rule as the other counts.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeReceivedCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeReceivedCountField
        End Get
        Set
            Me.likeReceivedCountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeReceivedCountSpecified() As Boolean
        Get
            Return Me.likeReceivedCountFieldSpecified
        End Get
        Set
            Me.likeReceivedCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing is written as an xsi:nil element rather than left out, because the property has no
    ''' flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same nil rule as NetworkId.
    ''' </summary>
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
    ''' Must be paired with PostCountSpecified = True to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PostCount() As System.Nullable(Of Integer)
        Get
            Return Me.postCountField
        End Get
        Set
            Me.postCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for PostCount; True after a read that contained the element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PostCountSpecified() As Boolean
        Get
            Return Me.postCountFieldSpecified
        End Get
        Set
            Me.postCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Parsed as xs:dateTime on read; malformed text throws.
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
    ''' Flag for SystemModstamp, and the class's last member.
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
''' A sharing row linking a ChannelProgram parent to a user-or-group holder. It carries a text
''' access level and row cause, two nullable values with flags, and embedded objects alongside their
''' string Ids.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChannelProgramShare
    Inherits sObject
    
    ''' <summary>
    ''' Free text; no set of allowed access values is enforced here.
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' Nullable so that "not sent" (Nothing with the flag False) stays distinct from False.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Embedded object with no flag; not kept in step with lastModifiedByIdField.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as the ChannelProgram class, so a serialized share can embed a whole program record as
    ''' its Parent element.
    ''' </summary>
    Private parentField As ChannelProgram
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Free text, stored as given.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' Held as the Name type as it stands, with no flag of its own.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    ''' <summary>
    ''' Plain string property; Nothing becomes an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' On read, xs:boolean accepts "true", "false", "1" or "0"; any other text throws.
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
    ''' Flag for IsDeleted. A value of False is only sent when this is True as well.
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
    ''' Getter returns the stored object and the setter replaces it; nothing here inspects its
    ''' contents.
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
    ''' Independent of LastModifiedBy; callers must set both when the two should agree.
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
    ''' Written as xs:dateTime when its flag is True.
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
    ''' Flag for LastModifiedDate.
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
    ''' Nothing is written as a nil Parent element, because the property has no flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As ChannelProgram
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Not derived from Parent; an embedded program and this Id can differ.
    ''' </summary>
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
    ''' Stored and returned unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the Name type as declared; no flag, so Nothing is sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last member of the class; a plain string Id with no validation.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

''' <summary>
''' A program record with scalar fields, embedded owner and creator objects, and many relationship
''' properties typed QueryResult. Only its seven nullable date and boolean properties carry
''' Specified flags. All others, including every QueryResult, are written as xsi:nil elements
''' whenever they are Nothing.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChannelProgram
    Inherits sObject
    
    ''' <summary>
    ''' First of the QueryResult-typed stores; all of them start as Nothing and have no flag
    ''' partner.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' Free text, with no list of allowed categories enforced.
    ''' </summary>
    Private categoryField As String
    
    Private channelProgramLevelsField As QueryResult
    
    Private channelProgramMembersField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string; no currency-code format check is made.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private descriptionField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Nullable so that an unsent IsActive stays distinct from False.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with its flag like IsActive.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Date store; written only when its flag on the next line is True.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same value-plus-flag pattern as lastReferencedDateField.
    ''' </summary>
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private nameField As String
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' Held as the Name type, not kept in step with ownerIdField.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Embedded object with no flag; stays Nothing unless assigned or read.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' With no flag, leaving this Nothing on an outgoing object still writes an ActivityHistories
    ''' element marked xsi:nil; the same holds for every QueryResult property below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityHistories() As QueryResult
        Get
            Return Me.activityHistoriesField
        End Get
        Set
            Me.activityHistoriesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string; Nothing is written as an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same nil behavior as the other QueryResult properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelProgramLevels() As QueryResult
        Get
            Return Me.channelProgramLevelsField
        End Get
        Set
            Me.channelProgramLevelsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelProgramMembers() As QueryResult
        Get
            Return Me.channelProgramMembersField
        End Get
        Set
            Me.channelProgramMembersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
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
    
    ''' <summary>
    ''' Written as xs:dateTime only when CreatedDateSpecified is True.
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
    ''' Flag for CreatedDate. It starts False, so a new record sends no creation date unless set.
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
    ''' Stored as given, with no length or format check.
    ''' </summary>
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Events() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set
            Me.eventsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: IsActive = False with IsActiveSpecified = True writes
    ''' &lt;IsActive&gt;false&lt;/IsActive&gt;; with the flag False nothing is written, so the
    ''' receiver cannot tell an explicit False from an omission.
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
    ''' Flag for IsActive. XmlSerializer sets it True when the element is read.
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
    
    ''' <summary>
    ''' Same boolean parsing and flag rule as IsActive.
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
    ''' Nullable date paired with the flag below; a date with its flag False is not sent.
    ''' </summary>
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
    ''' Same pattern as LastReferencedDate.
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
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element is named Name, while the Owner property uses a type called Name; the two are
    ''' unrelated in this class.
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
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Object-typed owner with no flag; Nothing becomes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Not derived from Owner; set both when the two should agree.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Parsed as xs:dateTime on read, and written only when SystemModstampSpecified is True.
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
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set
            Me.taskRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last member; an embedded object with no flag, so Nothing is written as an xsi:nil element.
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
End Class
