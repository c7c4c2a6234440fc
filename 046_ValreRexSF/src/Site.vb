' Represents one Site record as a serializable data object that XmlSerializer maps to and from
' SOAP elements in the enterprise sObject namespace. Each public property wraps one private field
' with no checks, so a value read from a response stays unchanged until a caller overwrites it.
' Value-typed scalars are Nullable and paired with an XmlIgnore'd Specified flag, which decides
' whether their element is written at all. Reference-typed members rely on IsNullable instead and
' are written as xsi:nil when they hold Nothing. A related record arrives either as a single
' object beside its Id string or as a QueryResult of child rows.
Imports System.xml.Serialization

''' <summary>
''' DebuggerStepThrough makes the debugger step over these accessors. The XmlType namespace must
''' match the namespace of the incoming elements, or XmlSerializer will not bind them to this type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Site
    Inherits sObject
    
    ''' <summary>
    ''' Expanded Admin record, present only when the response includes it. It is held separately
    ''' from adminIdField, so changing one leaves the other stale until it is set too.
    ''' </summary>
    Private adminField As User
    
    Private adminIdField As String
    
    ''' <summary>
    ''' String fields such as this one carry no length or format checks here; whatever is assigned
    ''' is sent as is.
    ''' </summary>
    Private analyticsTrackingCodeField As String
    
    ''' <summary>
    ''' QueryResult fields hold collections of child rows. Each stays Nothing unless the incoming
    ''' XML contains the matching element. Because IsNullable is set, a Nothing value is written as
    ''' a nil element rather than left out.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private clickjackProtectionLevelField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' This field is paired with createdDateFieldSpecified, and the value travels only when the
    ''' flag is True. If CreatedDate holds a date but the flag is False, nothing is written. If the
    ''' flag is True and the value is Nothing, a CreatedDate element marked xsi:nil is written.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The daily limit and usage counters are Nullable(Of Integer), so zero is a real reported
    ''' value and differs from Nothing, which means no value or a nil element.
    ''' </summary>
    Private dailyBandwidthLimitField As System.Nullable(Of Integer)
    
    Private dailyBandwidthLimitFieldSpecified As Boolean
    
    ''' <summary>
    ''' No code here compares usage with its limit. With a limit of 100 and usage of 40, VB's lifted
    ''' subtraction gives 60; if either operand is Nothing, the result is Nothing rather than a
    ''' number.
    ''' </summary>
    Private dailyBandwidthUsedField As System.Nullable(Of Integer)
    
    Private dailyBandwidthUsedFieldSpecified As Boolean
    
    Private dailyRequestTimeLimitField As System.Nullable(Of Integer)
    
    Private dailyRequestTimeLimitFieldSpecified As Boolean
    
    ''' <summary>
    ''' This field works like the bandwidth pair above: its Specified partner must be True for the
    ''' value to be sent.
    ''' </summary>
    Private dailyRequestTimeUsedField As System.Nullable(Of Integer)
    
    Private dailyRequestTimeUsedFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    ''' <summary>
    ''' Guest user is stored the same way as the admin user: the object and its Id string are
    ''' independent fields with no syncing between them.
    ''' </summary>
    Private guestUserField As User
    
    Private guestUserIdField As String
    
    Private historiesField As QueryResult
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    ''' <summary>
    ''' Stored as a 32-bit Integer, so a response value above Int32.MaxValue makes deserialization
    ''' throw instead of wrapping.
    ''' </summary>
    Private monthlyPageViewsEntitlementField As System.Nullable(Of Integer)
    
    Private monthlyPageViewsEntitlementFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Each Options* setting is a Nullable(Of Boolean) with its own Specified flag, which gives
    ''' three states: True, False and not sent. Leaving the flag False keeps the option out of an
    ''' outgoing message entirely, and that is not the same as sending False.
    ''' </summary>
    Private optionsAllowGuestSupportApiField As System.Nullable(Of Boolean)
    
    Private optionsAllowGuestSupportApiFieldSpecified As Boolean
    
    Private optionsAllowHomePageField As System.Nullable(Of Boolean)
    
    Private optionsAllowHomePageFieldSpecified As Boolean
    
    Private optionsAllowStandardAnswersPagesField As System.Nullable(Of Boolean)
    
    Private optionsAllowStandardAnswersPagesFieldSpecified As Boolean
    
    Private optionsAllowStandardIdeasPagesField As System.Nullable(Of Boolean)
    
    Private optionsAllowStandardIdeasPagesFieldSpecified As Boolean
    
    Private optionsAllowStandardLookupsField As System.Nullable(Of Boolean)
    
    Private optionsAllowStandardLookupsFieldSpecified As Boolean
    
    Private optionsAllowStandardPortalPagesField As System.Nullable(Of Boolean)
    
    Private optionsAllowStandardPortalPagesFieldSpecified As Boolean
    
    Private optionsAllowStandardSearchField As System.Nullable(Of Boolean)
    
    Private optionsAllowStandardSearchFieldSpecified As Boolean
    
    ''' <summary>
    ''' This field and the options after it follow the same three-state rule. Setting only the
    ''' value, without its Specified flag, has no effect on the XML produced.
    ''' </summary>
    Private optionsBrowserXssProtectionField As System.Nullable(Of Boolean)
    
    Private optionsBrowserXssProtectionFieldSpecified As Boolean
    
    Private optionsContentSniffingProtectionField As System.Nullable(Of Boolean)
    
    Private optionsContentSniffingProtectionFieldSpecified As Boolean
    
    Private optionsCspUpgradeInsecureRequestsField As System.Nullable(Of Boolean)
    
    Private optionsCspUpgradeInsecureRequestsFieldSpecified As Boolean
    
    Private optionsEnableFeedsField As System.Nullable(Of Boolean)
    
    Private optionsEnableFeedsFieldSpecified As Boolean
    
    Private optionsReferrerPolicyOriginWhenCrossOriginField As System.Nullable(Of Boolean)
    
    Private optionsReferrerPolicyOriginWhenCrossOriginFieldSpecified As Boolean
    
    Private optionsRequireHttpsField As System.Nullable(Of Boolean)
    
    Private optionsRequireHttpsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Child collections for parent entities and domain paths, filled only when the response
    ''' carries those relationships.
    ''' </summary>
    Private parentEntitiesField As QueryResult
    
    Private siteDomainPathsField As QueryResult
    
    Private siteTypeField As String
    
    Private statusField As String
    
    Private subdomainField As String
    
    ''' <summary>
    ''' This is the last value-typed field with a Specified partner. The fields after it are strings
    ''' and need no flag.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' There is no Specified partner because String is a reference type: Nothing is written as
    ''' xsi:nil, and any other value is written as text.
    ''' </summary>
    Private urlPathPrefixField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Admin() As User
        Get
            Return Me.adminField
        End Get
        Set
            ' The setter uses VB's implicit value parameter and simply replaces the reference;
            ' AdminId is not touched.
            Me.adminField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdminId() As String
        Get
            Return Me.adminIdField
        End Get
        Set
            Me.adminIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AnalyticsTrackingCode() As String
        Get
            Return Me.analyticsTrackingCodeField
        End Get
        Set
            Me.analyticsTrackingCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            ' The stored reference is returned as is. Callers walking the child rows should test
            ' for Nothing first, because the field is filled only when the element was present.
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ClickjackProtectionLevel() As String
        Get
            Return Me.clickjackProtectionLevelField
        End Get
        Set
            Me.clickjackProtectionLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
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
            ' Returns the raw Nullable; read HasValue before using Value, since Value throws when
            ' no date was received.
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
            ' This flag is not part of the XML itself. XmlSerializer reads it to decide whether to
            ' emit CreatedDate and sets it True when CreatedDate is deserialized.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' A caller that assigns CreatedDate for an outgoing message must also set this flag to
            ' True, or the date is dropped silently.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DailyBandwidthLimit() As System.Nullable(Of Integer)
        Get
            Return Me.dailyBandwidthLimitField
        End Get
        Set
            ' Any Integer, including negatives, is accepted here; no range check guards the limit.
            Me.dailyBandwidthLimitField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DailyBandwidthLimitSpecified() As Boolean
        Get
            Return Me.dailyBandwidthLimitFieldSpecified
        End Get
        Set
            ' This flag is independent of the value: setting DailyBandwidthLimit does not set it,
            ' and clearing the value to Nothing does not clear it.
            Me.dailyBandwidthLimitFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DailyBandwidthUsed() As System.Nullable(Of Integer)
        Get
            Return Me.dailyBandwidthUsedField
        End Get
        Set
            Me.dailyBandwidthUsedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DailyBandwidthUsedSpecified() As Boolean
        Get
            Return Me.dailyBandwidthUsedFieldSpecified
        End Get
        Set
            Me.dailyBandwidthUsedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DailyRequestTimeLimit() As System.Nullable(Of Integer)
        Get
            ' Follows the same Nullable read rule as the bandwidth counters: test HasValue before
            ' using the number.
            Return Me.dailyRequestTimeLimitField
        End Get
        Set
            Me.dailyRequestTimeLimitField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DailyRequestTimeLimitSpecified() As Boolean
        Get
            Return Me.dailyRequestTimeLimitFieldSpecified
        End Get
        Set
            Me.dailyRequestTimeLimitFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DailyRequestTimeUsed() As System.Nullable(Of Integer)
        Get
            Return Me.dailyRequestTimeUsedField
        End Get
        Set
            Me.dailyRequestTimeUsedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DailyRequestTimeUsedSpecified() As Boolean
        Get
            Return Me.dailyRequestTimeUsedFieldSpecified
        End Get
        Set
            Me.dailyRequestTimeUsedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            ' Assigning Nothing here yields a nil Description element, not an omitted one, because
            ' IsNullable is True and no Specified flag exists.
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GuestUser() As User
        Get
            ' The guest user object is returned without loading it; it is Nothing unless the
            ' response expanded that relationship.
            Return Me.guestUserField
        End Get
        Set
            Me.guestUserField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GuestUserId() As String
        Get
            Return Me.guestUserIdField
        End Get
        Set
            Me.guestUserIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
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
            ' Stores the date without adjusting its Kind or time zone; XmlSerializer handles the
            ' conversion when writing.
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
    Public Property MonthlyPageViewsEntitlement() As System.Nullable(Of Integer)
        Get
            Return Me.monthlyPageViewsEntitlementField
        End Get
        Set
            Me.monthlyPageViewsEntitlementField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MonthlyPageViewsEntitlementSpecified() As Boolean
        Get
            Return Me.monthlyPageViewsEntitlementFieldSpecified
        End Get
        Set
            Me.monthlyPageViewsEntitlementFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowGuestSupportApi() As System.Nullable(Of Boolean)
        Get
            ' Returns True, False or Nothing. Using GetValueOrDefault() on the result treats a
            ' missing option as False.
            Return Me.optionsAllowGuestSupportApiField
        End Get
        Set
            Me.optionsAllowGuestSupportApiField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowGuestSupportApiSpecified() As Boolean
        Get
            Return Me.optionsAllowGuestSupportApiFieldSpecified
        End Get
        Set
            ' Set this True together with the option value when the option should be sent;
            ' otherwise the option is left out of the request.
            Me.optionsAllowGuestSupportApiFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowHomePage() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowHomePageField
        End Get
        Set
            Me.optionsAllowHomePageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowHomePageSpecified() As Boolean
        Get
            Return Me.optionsAllowHomePageFieldSpecified
        End Get
        Set
            Me.optionsAllowHomePageFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowStandardAnswersPages() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowStandardAnswersPagesField
        End Get
        Set
            Me.optionsAllowStandardAnswersPagesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowStandardAnswersPagesSpecified() As Boolean
        Get
            Return Me.optionsAllowStandardAnswersPagesFieldSpecified
        End Get
        Set
            Me.optionsAllowStandardAnswersPagesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowStandardIdeasPages() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowStandardIdeasPagesField
        End Get
        Set
            Me.optionsAllowStandardIdeasPagesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowStandardIdeasPagesSpecified() As Boolean
        Get
            Return Me.optionsAllowStandardIdeasPagesFieldSpecified
        End Get
        Set
            Me.optionsAllowStandardIdeasPagesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowStandardLookups() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowStandardLookupsField
        End Get
        Set
            Me.optionsAllowStandardLookupsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowStandardLookupsSpecified() As Boolean
        Get
            Return Me.optionsAllowStandardLookupsFieldSpecified
        End Get
        Set
            Me.optionsAllowStandardLookupsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowStandardPortalPages() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowStandardPortalPagesField
        End Get
        Set
            Me.optionsAllowStandardPortalPagesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowStandardPortalPagesSpecified() As Boolean
        Get
            Return Me.optionsAllowStandardPortalPagesFieldSpecified
        End Get
        Set
            Me.optionsAllowStandardPortalPagesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowStandardSearch() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowStandardSearchField
        End Get
        Set
            Me.optionsAllowStandardSearchField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowStandardSearchSpecified() As Boolean
        Get
            Return Me.optionsAllowStandardSearchFieldSpecified
        End Get
        Set
            Me.optionsAllowStandardSearchFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsBrowserXssProtection() As System.Nullable(Of Boolean)
        Get
            ' Same three-state pattern as the other options. A Nothing value with the flag True
            ' produces an xsi:nil element.
            Return Me.optionsBrowserXssProtectionField
        End Get
        Set
            Me.optionsBrowserXssProtectionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsBrowserXssProtectionSpecified() As Boolean
        Get
            Return Me.optionsBrowserXssProtectionFieldSpecified
        End Get
        Set
            Me.optionsBrowserXssProtectionFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsContentSniffingProtection() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsContentSniffingProtectionField
        End Get
        Set
            Me.optionsContentSniffingProtectionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsContentSniffingProtectionSpecified() As Boolean
        Get
            Return Me.optionsContentSniffingProtectionFieldSpecified
        End Get
        Set
            Me.optionsContentSniffingProtectionFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsCspUpgradeInsecureRequests() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsCspUpgradeInsecureRequestsField
        End Get
        Set
            Me.optionsCspUpgradeInsecureRequestsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsCspUpgradeInsecureRequestsSpecified() As Boolean
        Get
            Return Me.optionsCspUpgradeInsecureRequestsFieldSpecified
        End Get
        Set
            Me.optionsCspUpgradeInsecureRequestsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsEnableFeeds() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsEnableFeedsField
        End Get
        Set
            Me.optionsEnableFeedsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsEnableFeedsSpecified() As Boolean
        Get
            Return Me.optionsEnableFeedsFieldSpecified
        End Get
        Set
            Me.optionsEnableFeedsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsReferrerPolicyOriginWhenCrossOrigin() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsReferrerPolicyOriginWhenCrossOriginField
        End Get
        Set
            Me.optionsReferrerPolicyOriginWhenCrossOriginField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsReferrerPolicyOriginWhenCrossOriginSpecified() As Boolean
        Get
            Return Me.optionsReferrerPolicyOriginWhenCrossOriginFieldSpecified
        End Get
        Set
            Me.optionsReferrerPolicyOriginWhenCrossOriginFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsRequireHttps() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsRequireHttpsField
        End Get
        Set
            ' The value is stored only. Nothing in this class enforces HTTPS or acts on the flag;
            ' it is just carried between XML and the object.
            Me.optionsRequireHttpsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsRequireHttpsSpecified() As Boolean
        Get
            Return Me.optionsRequireHttpsFieldSpecified
        End Get
        Set
            Me.optionsRequireHttpsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            ' The parent entity rows are returned as received. Like the other QueryResult
            ' properties, this one is Nothing when the relationship was not included.
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SiteDomainPaths() As QueryResult
        Get
            Return Me.siteDomainPathsField
        End Get
        Set
            Me.siteDomainPathsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SiteType() As String
        Get
            ' SiteType, Status and Subdomain are free strings; no enumeration restricts them here,
            ' so any text sent back is kept.
            Return Me.siteTypeField
        End Get
        Set
            Me.siteTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subdomain() As String
        Get
            Return Me.subdomainField
        End Get
        Set
            Me.subdomainField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            ' The timestamp comes back as received. Its partner flag below tells whether it was
            ' actually present in the XML.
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
            ' XmlSerializer sets this True on read when SystemModstamp appears. A freshly
            ' constructed Site has it False, so a new instance never sends the timestamp unless a
            ' caller sets this flag.
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UrlPathPrefix() As String
        Get
            ' This is the last property. Like the other strings, it is written as nil when it is
            ' Nothing and as plain text otherwise.
            Return Me.urlPathPrefixField
        End Get
        Set
            Me.urlPathPrefixField = value
        End Set
    End Property
End Class
