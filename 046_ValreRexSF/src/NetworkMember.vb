' Declares four record classes that extend sObject and carry XmlType attributes for the
' urn:sobject.enterprise.soap.sforce.com namespace, so XmlSerializer can turn each into SOAP
' message XML and back. Each class is only private backing fields plus public properties that
' store and return them, and no member validates, converts or links values. Each nullable Date,
' Boolean or Double property is paired with an XmlIgnore Boolean named with the suffix Specified:
' the serializer writes the element only while that flag is True and raises the flag when it reads
' the element, so code that assigns such a value must also set its flag. Related records appear
' twice, as an embedded object such as CreatedBy and as a string key such as CreatedById, and
' nothing here keeps the pair in step. With Option Strict Off, implicit narrowing conversions and
' late binding compile in this file without explicit casts.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class NetworkMemberGroup
    Inherits sObject

    ''' <summary>
    ''' NetworkMemberGroup holds a network key, a parent key and an assignment status, plus creator,
    ''' modifier and timestamp fields. Values reach these fields only through the setters below,
    ''' which XmlSerializer also calls when reading. The assignment status is raw text with no check
    ''' against any fixed set of values.
    ''' </summary>
    Private assignmentStatusField As String

    ''' <summary>
    ''' Embedded creator record, filled only when the incoming XML nests a full CreatedBy element;
    ''' it is not tied to createdByIdField, so the two can disagree once either is changed in code.
    ''' </summary>
    Private createdByField As User

    ''' <summary>
    ''' Creator key kept as plain text with no format or length check; Nothing is written as an
    ''' element carrying xsi:nil rather than left out.
    ''' </summary>
    Private createdByIdField As String

    ''' <summary>
    ''' May hold Nothing or a real date, but which of them reaches the XML is decided by
    ''' createdDateFieldSpecified, not by this value alone.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Starts False, so a newly built object writes no CreatedDate element until a caller or the
    ''' serializer's read raises this flag.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Embedded last-modifier record; like createdByField it stays Nothing unless the message nests
    ''' the whole element.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    ''' <summary>
    ''' Last-change time, kept apart from systemModstampField; nothing in this class compares or
    ''' orders the two.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Write gate for lastModifiedDateField: True with a Nothing date gives an xsi:nil element,
    ''' False gives no element at all.
    ''' </summary>
    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Network key stored as the exact string received or assigned, with no lookup.
    ''' </summary>
    Private networkIdField As String

    ''' <summary>
    ''' Parent key stored with no check that it refers to an existing record or to any particular
    ''' record type.
    ''' </summary>
    Private parentIdField As String

    ''' <summary>
    ''' Third timestamp of the row; it has its own flag, so it can be sent while the created and
    ''' modified dates are left out.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    ''' <summary>
    ''' Exposed through SystemModstampSpecified, which carries XmlIgnore so the flag steers the
    ''' serializer but never appears in the XML itself.
    ''' </summary>
    Private systemModstampFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssignmentStatus() As String
        Get
            Return Me.assignmentStatusField
        End Get
        Set
            ' An empty string is written as an empty element, while Nothing is written as an
            ' element with xsi:nil, because IsNullable is True and strings have no Specified gate.
            Me.assignmentStatusField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' Keeps the reference as given, so later edits to that User object show through this
            ' property; CreatedById is not filled from it.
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
            ' Nothing here matches this key against the record held in CreatedBy; set both when
            ' both must agree.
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
            ' Assigning a date does not raise CreatedDateSpecified; with that flag still False the
            ' serializer skips the element and the date is never sent.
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
            ' Setting True while CreatedDate is Nothing emits CreatedDate with xsi:nil; setting
            ' False drops the element whatever date is stored.
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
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
            ' Storing Nothing here while LastModifiedDateSpecified stays True sends an explicit
            ' nil, which differs in the XML from leaving the element out.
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
            ' After a read this is True whenever the element was present, even as nil, so it tells
            ' an absent element from an empty one.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            ' No lookup or check runs on assignment; any string is accepted.
            Me.networkIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            ' Only the key string travels; this class records no type for the parent it names.
            Me.parentIdField = value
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
            ' The serializer consults this getter before writing SystemModstamp, so a date set
            ' without raising this flag stays in memory only.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class NetworkMember
    Inherits sObject

    ''' <summary>
    ''' NetworkMember joins a member key and a network key, with embedded Member and Network
    ''' records, two frequency strings, a reputation score, an activity date and a run of email
    ''' preference flags. Each preference is a Nullable Boolean with its own Specified flag, so each
    ''' can be sent, sent as nil or left out independently of the rest. This first field is the
    ''' embedded creator record.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Stored as free text; the class neither parses it nor restricts it to known frequency values.
    ''' </summary>
    Private defaultGroupNotificationFrequencyField As String

    ''' <summary>
    ''' Handled like the group notification frequency: a raw string, written as nil when Nothing.
    ''' </summary>
    Private digestFrequencyField As String

    ''' <summary>
    ''' Only the calendar day of this value is written, because its property maps to the XML date
    ''' type instead of dateTime.
    ''' </summary>
    Private lastChatterActivityDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Gate for the activity date; without it the date is never written, even when set.
    ''' </summary>
    Private lastChatterActivityDateFieldSpecified As Boolean

    ''' <summary>
    ''' Embedded user record for the member; memberIdField is a separate key, and neither is derived
    ''' from the other.
    ''' </summary>
    Private memberField As User

    Private memberIdField As String

    ''' <summary>
    ''' Embedded network record, filled only when the XML nests it and otherwise Nothing even when
    ''' networkIdField is set.
    ''' </summary>
    Private networkField As Network

    Private networkIdField As String

    ''' <summary>
    ''' First of the preference fields; each is tri-state, storing Nothing, True or False, and
    ''' reaches the XML only when its paired Specified field is True.
    ''' </summary>
    Private preferencesDisCommentAfterLikeEmailField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Paired with the field above by name only; the serializer finds it through the public
    ''' property PreferencesDisCommentAfterLikeEmailSpecified.
    ''' </summary>
    Private preferencesDisCommentAfterLikeEmailFieldSpecified As Boolean

    Private preferencesDisMentionsCommentEmailField As System.Nullable(Of Boolean)

    Private preferencesDisMentionsCommentEmailFieldSpecified As Boolean

    Private preferencesDisProfPostCommentEmailField As System.Nullable(Of Boolean)

    Private preferencesDisProfPostCommentEmailFieldSpecified As Boolean

    ''' <summary>
    ''' Nothing in this class links this flag to the narrower preferences that follow; setting it
    ''' leaves their values untouched.
    ''' </summary>
    Private preferencesDisableAllFeedsEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableAllFeedsEmailFieldSpecified As Boolean

    Private preferencesDisableBookmarkEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableBookmarkEmailFieldSpecified As Boolean

    Private preferencesDisableChangeCommentEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableChangeCommentEmailFieldSpecified As Boolean

    Private preferencesDisableDirectMessageEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableDirectMessageEmailFieldSpecified As Boolean

    Private preferencesDisableEndorsementEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableEndorsementEmailFieldSpecified As Boolean

    Private preferencesDisableFollowersEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableFollowersEmailFieldSpecified As Boolean

    Private preferencesDisableItemFlaggedEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableItemFlaggedEmailFieldSpecified As Boolean

    Private preferencesDisableLaterCommentEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableLaterCommentEmailFieldSpecified As Boolean

    Private preferencesDisableLikeEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableLikeEmailFieldSpecified As Boolean

    Private preferencesDisableMentionsPostEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableMentionsPostEmailFieldSpecified As Boolean

    Private preferencesDisableMessageEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableMessageEmailFieldSpecified As Boolean

    Private preferencesDisablePendingReviewEmailField As System.Nullable(Of Boolean)

    Private preferencesDisablePendingReviewEmailFieldSpecified As Boolean

    Private preferencesDisableProfilePostEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableProfilePostEmailFieldSpecified As Boolean

    Private preferencesDisableSharePostEmailField As System.Nullable(Of Boolean)

    Private preferencesDisableSharePostEmailFieldSpecified As Boolean

    ''' <summary>
    ''' A Double, so fractional scores are kept; written through the Specified gate like the dates
    ''' and flags.
    ''' </summary>
    Private reputationPointsField As System.Nullable(Of Double)

    Private reputationPointsFieldSpecified As Boolean

    ''' <summary>
    ''' Server-side style timestamp with its own flag, handled the same way as the created date.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(value As User)
            ' Reference assignment only; CreatedById keeps whatever key it already held.
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property DefaultGroupNotificationFrequency() As String
        Get
            Return Me.defaultGroupNotificationFrequencyField
        End Get
        Set(value As String)
            ' Any text is stored and sent as given; this class performs no validation.
            Me.defaultGroupNotificationFrequencyField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property DigestFrequency() As String
        Get
            Return Me.digestFrequencyField
        End Get
        Set(value As String)
            Me.digestFrequencyField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)> _
    Public Property LastChatterActivityDate() As System.Nullable(Of Date)
        Get
            ' Read from an xs:date element, the value comes back at midnight, with no time of day.
            Return Me.lastChatterActivityDateField
        End Get
        Set(value As System.Nullable(Of Date))
            ' Worked case: a value holding 14:30 on some day is written as that day alone, so
            ' reading it back gives 00:00 on the same day and the time is lost.
            Me.lastChatterActivityDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastChatterActivityDateSpecified() As Boolean
        Get
            Return Me.lastChatterActivityDateFieldSpecified
        End Get
        Set(value As Boolean)
            ' Must be True for LastChatterActivityDate to be written; the serializer sets it when
            ' reading the element.
            Me.lastChatterActivityDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Member() As User
        Get
            Return Me.memberField
        End Get
        Set(value As User)
            ' Setting Member does not fill MemberId; the two are written as separate elements and
            ' can disagree.
            Me.memberField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property MemberId() As String
        Get
            Return Me.memberIdField
        End Get
        Set(value As String)
            Me.memberIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set(value As Network)
            Me.networkField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set(value As String)
            Me.networkIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisCommentAfterLikeEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisCommentAfterLikeEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' Worked case: storing False with PreferencesDisCommentAfterLikeEmailSpecified True
            ' writes the element with text false; the same False with the flag left False writes
            ' nothing.
            Me.preferencesDisCommentAfterLikeEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisCommentAfterLikeEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisCommentAfterLikeEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' Raised by the serializer when it reads this element, so an object read from XML
            ' re-sends the value without the caller touching this flag.
            Me.preferencesDisCommentAfterLikeEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisMentionsCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisMentionsCommentEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' Nothing stored here with its flag True goes out as xsi:nil, distinct from both true
            ' and false.
            Me.preferencesDisMentionsCommentEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisMentionsCommentEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisMentionsCommentEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisMentionsCommentEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisProfPostCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisProfPostCommentEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisProfPostCommentEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisProfPostCommentEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisProfPostCommentEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisProfPostCommentEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableAllFeedsEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableAllFeedsEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' Storing True here changes no other preference; every other flag keeps its own value
            ' and its own Specified state.
            Me.preferencesDisableAllFeedsEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableAllFeedsEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableAllFeedsEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' Each preference has its own flag, so a caller changing several preferences must
            ' raise each matching Specified property.
            Me.preferencesDisableAllFeedsEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableBookmarkEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableBookmarkEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableBookmarkEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableBookmarkEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableBookmarkEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' Left False, this flag keeps PreferencesDisableBookmarkEmail out of the message even
            ' when a value is stored.
            Me.preferencesDisableBookmarkEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableChangeCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableChangeCommentEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableChangeCommentEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableChangeCommentEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableChangeCommentEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' The serializer writes the paired element only while this getter returns True.
            Me.preferencesDisableChangeCommentEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableDirectMessageEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableDirectMessageEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' Kept exactly as assigned; the class never supplies a default of True or False, so an
            ' untouched value stays Nothing.
            Me.preferencesDisableDirectMessageEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableDirectMessageEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableDirectMessageEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisableDirectMessageEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableEndorsementEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableEndorsementEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableEndorsementEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableEndorsementEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableEndorsementEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisableEndorsementEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableFollowersEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableFollowersEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableFollowersEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableFollowersEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableFollowersEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' A newly created NetworkMember has every Specified flag False, so serializing it
            ' unchanged writes none of its nullable date, Boolean or Double elements.
            Me.preferencesDisableFollowersEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableItemFlaggedEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableItemFlaggedEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableItemFlaggedEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableItemFlaggedEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableItemFlaggedEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' Clearing this to False after a read removes the element from the next write while
            ' leaving the stored value readable in code.
            Me.preferencesDisableItemFlaggedEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableLaterCommentEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableLaterCommentEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableLaterCommentEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableLaterCommentEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableLaterCommentEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisableLaterCommentEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableLikeEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableLikeEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' XmlSerializer writes the stored True or False as lowercase true or false.
            Me.preferencesDisableLikeEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableLikeEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableLikeEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisableLikeEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableMentionsPostEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableMentionsPostEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableMentionsPostEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableMentionsPostEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableMentionsPostEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisableMentionsPostEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableMessageEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableMessageEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableMessageEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableMessageEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableMessageEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisableMessageEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisablePendingReviewEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisablePendingReviewEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisablePendingReviewEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisablePendingReviewEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisablePendingReviewEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' Flags are independent fields, so one message can mix sent, nil and omitted
            ' preferences in any combination.
            Me.preferencesDisablePendingReviewEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableProfilePostEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableProfilePostEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableProfilePostEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableProfilePostEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableProfilePostEmailFieldSpecified
        End Get
        Set(value As Boolean)
            Me.preferencesDisableProfilePostEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property PreferencesDisableSharePostEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesDisableSharePostEmailField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.preferencesDisableSharePostEmailField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property PreferencesDisableSharePostEmailSpecified() As Boolean
        Get
            Return Me.preferencesDisableSharePostEmailFieldSpecified
        End Get
        Set(value As Boolean)
            ' After a read this reports whether the element was in the XML, which lets a caller
            ' tell a missing preference from an explicit false.
            Me.preferencesDisableSharePostEmailFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ReputationPoints() As System.Nullable(Of Double)
        Get
            Return Me.reputationPointsField
        End Get
        Set(value As System.Nullable(Of Double))
            ' Worked case: 12.5 assigned here with ReputationPointsSpecified True is written as
            ' the text 12.5, and a whole number such as 40 is written as 40 with no decimal point.
            Me.reputationPointsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ReputationPointsSpecified() As Boolean
        Get
            Return Me.reputationPointsFieldSpecified
        End Get
        Set(value As Boolean)
            ' Without this flag set, a score assigned in code stays in memory but is left out of
            ' any message built from the object.
            Me.reputationPointsFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(value As System.Nullable(Of Date))
            ' Written as dateTime, so the Kind of the assigned Date matters: Utc gets a trailing
            ' Z, Local gets its offset, and Unspecified gets no zone.
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

End Class

'''<remarks/>
<System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class NetworkAffinity
    Inherits sObject

    ''' <summary>
    ''' NetworkAffinity ties a network key to a profile key, with embedded Network and Profile
    ''' records, a deletion marker and creator, modifier and timestamp fields; it does nothing
    ''' beyond storage. This first field is the embedded creator record.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Tri-state deletion marker holding Nothing, True or False; whether it is sent depends on
    ''' isDeletedFieldSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Starts False, so the deletion marker is omitted from any write until raised.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Embedded network record, independent of networkIdField as in the other classes.
    ''' </summary>
    Private networkField As Network

    Private networkIdField As String

    ''' <summary>
    ''' Embedded profile record; profileIdField holds its key separately and the two are never
    ''' reconciled here.
    ''' </summary>
    Private profileField As Profile

    Private profileIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(value As User)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(value As System.Nullable(Of Boolean))
            ' Storing a value here changes nothing else on the object; it is only what gets
            ' written, and only while IsDeletedSpecified is True.
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(value As Boolean)
            ' Raised on read when the element was present, so it separates a row reported as not
            ' deleted from one whose deletion state was not sent.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set(value As Network)
            Me.networkField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set(value As String)
            Me.networkIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Profile() As Profile
        Get
            Return Me.profileField
        End Get
        Set(value As Profile)
            ' Assigning a Profile leaves ProfileId unchanged; set the key as well when both must
            ' match.
            Me.profileField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ProfileId() As String
        Get
            Return Me.profileIdField
        End Get
        Set(value As String)
            Me.profileIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(value As Boolean)
            ' Same gate rule as the other timestamp flags: False omits SystemModstamp, True writes
            ' it or writes nil.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

End Class

'''<remarks/>
<System.SerializableAttribute(), _
    System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class NetworkActivityAudit
    Inherits sObject

    ''' <summary>
    ''' NetworkActivityAudit records an action on an entity within a network: action text, entity
    ''' key and type, parent entity key and type, embedded Entity and ParentEntity values typed as
    ''' Name, a second user link, plus creator, modifier, deletion and timestamp fields. The type
    ''' strings are plain text, and nothing checks that they agree with the keys. This field holds
    ''' the action as raw text with no fixed vocabulary.
    ''' </summary>
    Private actionField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Free text of any length, stored without trimming.
    ''' </summary>
    Private descriptionField As String

    ''' <summary>
    ''' Typed as Name rather than a specific record class; entityTypeField carries a type name
    ''' separately as text.
    ''' </summary>
    Private entityField As Name

    ''' <summary>
    ''' A second User reference, distinct from createdByField; the two are stored and written
    ''' independently.
    ''' </summary>
    Private entityCreatedByField As User

    Private entityCreatedByIdField As String

    ''' <summary>
    ''' Key string for the entity, kept apart from the embedded Entity value.
    ''' </summary>
    Private entityIdField As String

    Private entityTypeField As String

    ''' <summary>
    ''' Tri-state deletion marker gated by isDeletedFieldSpecified, as in NetworkAffinity.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private nameField As String

    Private networkField As Network

    Private networkIdField As String

    ''' <summary>
    ''' Embedded parent value, also typed as Name; parentEntityIdField and parentEntityTypeField
    ''' hold its key and type text separately.
    ''' </summary>
    Private parentEntityField As Name

    Private parentEntityIdField As String

    Private parentEntityTypeField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' A reference type with no Specified flag, so Nothing is written as an xsi:nil element rather
    ''' than omitted.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Action() As String
        Get
            Return Me.actionField
        End Get
        Set(value As String)
            ' No action vocabulary is enforced; any string round-trips unchanged.
            Me.actionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(value As User)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(value As String)
            ' XmlSerializer escapes markup characters such as less-than and ampersand when
            ' writing, so text containing them survives the round trip.
            Me.descriptionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Entity() As Name
        Get
            Return Me.entityField
        End Get
        Set(value As Name)
            ' Reference assignment; EntityId and EntityType are not updated to match the new
            ' value.
            Me.entityField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property EntityCreatedBy() As User
        Get
            Return Me.entityCreatedByField
        End Get
        Set(value As User)
            Me.entityCreatedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property EntityCreatedById() As String
        Get
            Return Me.entityCreatedByIdField
        End Get
        Set(value As String)
            Me.entityCreatedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property EntityId() As String
        Get
            Return Me.entityIdField
        End Get
        Set(value As String)
            ' EntityId and EntityType are stored separately, and nothing checks that they agree.
            Me.entityIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property EntityType() As String
        Get
            Return Me.entityTypeField
        End Get
        Set(value As String)
            Me.entityTypeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(value As Boolean)
            ' True after any read that met the IsDeleted element, including a nil one.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            ' Stored as given; an empty string is written as an empty element, distinct from the
            ' nil written for Nothing.
            Me.nameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set(value As Network)
            Me.networkField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set(value As String)
            Me.networkIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ParentEntity() As Name
        Get
            Return Me.parentEntityField
        End Get
        Set(value As Name)
            ' Parallels Entity: the embedded parent value and ParentEntityId are set
            ' independently.
            Me.parentEntityField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ParentEntityId() As String
        Get
            Return Me.parentEntityIdField
        End Get
        Set(value As String)
            Me.parentEntityIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ParentEntityType() As String
        Get
            Return Me.parentEntityTypeField
        End Get
        Set(value As String)
            ' Plain text, not checked against ParentEntity or ParentEntityId.
            Me.parentEntityTypeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(value As Boolean)
            ' Read by the serializer only; like the other Specified flags it never appears in the
            ' XML itself.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set(value As UserRecordAccess)
            ' Stored as given, with whatever access data the XML carries kept uninterpreted;
            ' Nothing is sent as nil.
            Me.userRecordAccessField = value
        End Set
    End Property

End Class
