' Network and WorkBadgeDefinitionShare are data records that XmlSerializer writes to and reads
' from XML in the urn:sobject.enterprise.soap.sforce.com namespace, and both extend sObject. Every
' public property wraps one private backing field and does nothing else: no validation, no
' conversion and no side effect, so what a caller assigns is exactly what gets serialized.
' Value-typed data (dates, an integer, booleans) is stored as a Nullable field paired with a
' Boolean ...Specified flag, which XmlSerializer reads to decide whether to write the element and
' sets when it reads one. Reference-typed data (strings, QueryResult, User and the other nested
' records) has no flag and carries IsNullable:=true, so Nothing is written as an element marked
' xsi:nil instead of being left out. Code that builds a record to send must set each value-typed
' property and its flag together.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' These attributes set how the class maps to XML and tooling. XmlType places the type in the
''' sobject namespace. Serializable allows runtime serialization of the whole object graph.
''' DebuggerStepThrough makes the debugger step over the accessors, and DesignerCategory("code")
''' opens the file in the code editor. Because the class inherits sObject, XmlSerializer writes the
''' base type's members before the ones declared here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Network
    Inherits sObject
    
    ''' <summary>
    ''' Each property below reads and writes exactly one of these fields, whose name is the property
    ''' name plus a Field suffix. A string field left as Nothing is still serialized, as a nil
    ''' element, because its property is marked IsNullable:=true.
    ''' </summary>
    Private allowedExtensionsField As String
    
    ''' <summary>
    ''' QueryResult fields hold nested QueryResult values. Like the strings they have no Specified
    ''' flag, so Nothing goes out as a nil element rather than being omitted.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private caseCommentEmailTemplateIdField As String
    
    Private changePasswordEmailTemplateIdField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' Two fields cover the same creator: a nested User object and a separate string Id. Nothing in
    ''' this class keeps them consistent, so setting one leaves the other unchanged, and either can
    ''' be Nothing while the other is filled.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' A date value is paired with a Boolean flag. The flag, not HasValue, decides whether the
    ''' element is written, so a date assigned while the flag is still False is dropped on
    ''' serialization.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Like every Boolean field, this starts False. A newly constructed Network therefore writes no
    ''' CreatedDate element until this flag is set.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private customBrandsField As QueryResult
    
    Private descriptionField As String
    
    Private emailFooterLogoIdField As String
    
    Private emailFooterTextField As String
    
    Private emailSenderAddressField As String
    
    Private emailSenderNameField As String
    
    ''' <summary>
    ''' Its property declares DataType date, unlike the other date fields here, so only the calendar
    ''' day survives serialization.
    ''' </summary>
    Private firstActivationDateField As System.Nullable(Of Date)
    
    Private firstActivationDateFieldSpecified As Boolean
    
    Private forgotPasswordEmailTemplateIdField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable integer with the same flag pairing as the dates. The setter has no range check, so
    ''' zero and negative values are stored and sent as given.
    ''' </summary>
    Private maxFileSizeKbField As System.Nullable(Of Integer)
    
    Private maxFileSizeKbFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' This run of QueryResult fields is independent. Each defaults to Nothing and is exposed only
    ''' through the property of the same name below.
    ''' </summary>
    Private networkActivityAuditsField As QueryResult
    
    Private networkBadgeDefinitionsField As QueryResult
    
    Private networkBadgesField As QueryResult
    
    Private networkCollaborationGroupsField As QueryResult
    
    Private networkEntitySubscriptionsField As QueryResult
    
    Private networkMembersField As QueryResult
    
    Private networkModerationsField As QueryResult
    
    Private networkThanksField As QueryResult
    
    Private networkUserHistoryRecentToNetworkField As QueryResult
    
    ''' <summary>
    ''' Kept separately from emailSenderAddressField. No code here copies between them or compares
    ''' them.
    ''' </summary>
    Private newSenderAddressField As String
    
    ''' <summary>
    ''' Every Options field from here on is a Nullable(Of Boolean) with its own flag, which gives
    ''' three wire states: omitted (flag False), xsi:nil (flag True, value Nothing), and true or
    ''' false (flag True, value set).
    ''' </summary>
    Private optionsAllowInternalUserLoginField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Example: after OptionsAllowInternalUserLogin = True with this flag still False, nothing is
    ''' sent for the option. The element appears with content true only once this flag is also True.
    ''' </summary>
    Private optionsAllowInternalUserLoginFieldSpecified As Boolean
    
    Private optionsAllowMembersToFlagField As System.Nullable(Of Boolean)
    
    Private optionsAllowMembersToFlagFieldSpecified As Boolean
    
    Private optionsCWBannerStateField As System.Nullable(Of Boolean)
    
    Private optionsCWBannerStateFieldSpecified As Boolean
    
    Private optionsDirectMessagesEnabledField As System.Nullable(Of Boolean)
    
    Private optionsDirectMessagesEnabledFieldSpecified As Boolean
    
    Private optionsDisableWorkspaceInfoField As System.Nullable(Of Boolean)
    
    Private optionsDisableWorkspaceInfoFieldSpecified As Boolean
    
    Private optionsEinsteinAnswersEnabledField As System.Nullable(Of Boolean)
    
    Private optionsEinsteinAnswersEnabledFieldSpecified As Boolean
    
    Private optionsEnableTalkingAboutStatsField As System.Nullable(Of Boolean)
    
    Private optionsEnableTalkingAboutStatsFieldSpecified As Boolean
    
    Private optionsEnableTopicAssignmentRulesField As System.Nullable(Of Boolean)
    
    Private optionsEnableTopicAssignmentRulesFieldSpecified As Boolean
    
    Private optionsGatherCustomerSentimentDataField As System.Nullable(Of Boolean)
    
    Private optionsGatherCustomerSentimentDataFieldSpecified As Boolean
    
    Private optionsGuestChatterEnabledField As System.Nullable(Of Boolean)
    
    Private optionsGuestChatterEnabledFieldSpecified As Boolean
    
    Private optionsGuestFileAccessEnabledField As System.Nullable(Of Boolean)
    
    Private optionsGuestFileAccessEnabledFieldSpecified As Boolean
    
    Private optionsInvitationsEnabledField As System.Nullable(Of Boolean)
    
    Private optionsInvitationsEnabledFieldSpecified As Boolean
    
    Private optionsKnowledgeableEnabledField As System.Nullable(Of Boolean)
    
    Private optionsKnowledgeableEnabledFieldSpecified As Boolean
    
    Private optionsNetworkSentimentAnalysisField As System.Nullable(Of Boolean)
    
    Private optionsNetworkSentimentAnalysisFieldSpecified As Boolean
    
    Private optionsNicknameDisplayEnabledField As System.Nullable(Of Boolean)
    
    Private optionsNicknameDisplayEnabledFieldSpecified As Boolean
    
    Private optionsPrivateMessagesEnabledField As System.Nullable(Of Boolean)
    
    Private optionsPrivateMessagesEnabledFieldSpecified As Boolean
    
    Private optionsReputationEnabledField As System.Nullable(Of Boolean)
    
    Private optionsReputationEnabledFieldSpecified As Boolean
    
    Private optionsReputationRecordConversationsDisabledField As System.Nullable(Of Boolean)
    
    Private optionsReputationRecordConversationsDisabledFieldSpecified As Boolean
    
    Private optionsSelfRegistrationEnabledField As System.Nullable(Of Boolean)
    
    Private optionsSelfRegistrationEnabledFieldSpecified As Boolean
    
    Private optionsSendWelcomeEmailField As System.Nullable(Of Boolean)
    
    Private optionsSendWelcomeEmailFieldSpecified As Boolean
    
    Private optionsShowAllNetworkSettingsField As System.Nullable(Of Boolean)
    
    Private optionsShowAllNetworkSettingsFieldSpecified As Boolean
    
    Private optionsSiteAsContainerEnabledField As System.Nullable(Of Boolean)
    
    Private optionsSiteAsContainerEnabledFieldSpecified As Boolean
    
    Private optionsTopicSuggestionsEnabledField As System.Nullable(Of Boolean)
    
    Private optionsTopicSuggestionsEnabledFieldSpecified As Boolean
    
    Private optionsUpDownVoteEnabledField As System.Nullable(Of Boolean)
    
    Private optionsUpDownVoteEnabledFieldSpecified As Boolean
    
    ''' <summary>
    ''' The profile Id is an opaque string. No format or length check is applied to it or to any
    ''' other Id field in either class.
    ''' </summary>
    Private selfRegProfileIdField As String
    
    ''' <summary>
    ''' Status is held as free text. The class does not restrict it to any set of values, so a
    ''' caller can store any string.
    ''' </summary>
    Private statusField As String
    
    ''' <summary>
    ''' Same value-and-flag pairing as the other timestamps. When a record is read, the flag becomes
    ''' True only if the SystemModstamp element was present.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' The prefix is stored exactly as assigned. No slashes are trimmed or added and no other
    ''' normalization happens before it is serialized.
    ''' </summary>
    Private urlPathPrefixField As String
    
    Private welcomeEmailTemplateIdField As String
    
    ''' <summary>
    ''' No ElementName is given, so the element name is the property name itself. Renaming this
    ''' property, or any other here, changes which element the serializer writes and matches on
    ''' read. The whole value is one String and is never split or parsed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AllowedExtensions() As String
        Get
            Return Me.allowedExtensionsField
        End Get
        Set
            Me.allowedExtensionsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=true on a reference-typed property means Nothing is written as an
    ''' AttachedContentDocuments element with xsi:nil="true". When such a nil element is read, the
    ''' property is left as Nothing.
    ''' </summary>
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
    
    ''' <summary>
    ''' Template Ids here and in the properties that follow are plain strings passed through
    ''' unchanged. An empty string is written as an empty element, not as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseCommentEmailTemplateId() As String
        Get
            Return Me.caseCommentEmailTemplateIdField
        End Get
        Set
            Me.caseCommentEmailTemplateIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChangePasswordEmailTemplateId() As String
        Get
            Return Me.changePasswordEmailTemplateIdField
        End Get
        Set
            Me.changePasswordEmailTemplateIdField = value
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
    
    ''' <summary>
    ''' Holds the nested User element. It is filled independently of CreatedById, so code reading a
    ''' record should not assume that both are present.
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
    
    ''' <summary>
    ''' Serialized as an xs:dateTime that includes the time of day, unlike FirstActivationDate.
    ''' Assigning this property alone does not send it; CreatedDateSpecified must also be True.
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
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds it through the name
    ''' pattern &lt;Property&gt;Specified, so renaming it silently breaks the link to CreatedDate
    ''' without any compile error.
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
    ''' Reference-typed like the other QueryResult properties, so it has no Specified flag, and
    ''' Nothing is serialized as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomBrands() As QueryResult
        Get
            Return Me.customBrandsField
        End Get
        Set
            Me.customBrandsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The description is free text. Characters that are special in XML are escaped by the
    ''' serializer, not here.
    ''' </summary>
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
    Public Property EmailFooterLogoId() As String
        Get
            Return Me.emailFooterLogoIdField
        End Get
        Set
            Me.emailFooterLogoIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailFooterText() As String
        Get
            Return Me.emailFooterTextField
        End Get
        Set
            Me.emailFooterTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailSenderAddress() As String
        Get
            Return Me.emailSenderAddressField
        End Get
        Set
            Me.emailSenderAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailSenderName() As String
        Get
            Return Me.emailSenderNameField
        End Get
        Set
            Me.emailSenderNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType:="date" makes the serializer write and parse only the day portion, as xs:date. A
    ''' value that carries a time of day loses it, so reading the value back gives midnight of the
    ''' same day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property FirstActivationDate() As System.Nullable(Of Date)
        Get
            Return Me.firstActivationDateField
        End Get
        Set
            Me.firstActivationDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Paired with FirstActivationDate. With this False, the date is omitted even if it has a
    ''' value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FirstActivationDateSpecified() As Boolean
        Get
            Return Me.firstActivationDateFieldSpecified
        End Get
        Set
            Me.firstActivationDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ForgotPasswordEmailTemplateId() As String
        Get
            Return Me.forgotPasswordEmailTemplateIdField
        End Get
        Set
            Me.forgotPasswordEmailTemplateIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The nested User for the last modifier. It is independent of LastModifiedById in the same way
    ''' that CreatedBy is independent of CreatedById.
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
    
    ''' <summary>
    ''' Written as xs:dateTime, with its time of day, but only while LastModifiedDateSpecified is
    ''' True.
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
    ''' Set by XmlSerializer when a LastModifiedDate element is read, so code reading a record can
    ''' test this to tell an absent date from a present one.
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
    ''' Example: MaxFileSizeKb = 0 with MaxFileSizeKbSpecified = True writes an element whose
    ''' content is 0. With the flag False, nothing is written. The flag is the only thing that
    ''' distinguishes "zero" from "not sent".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaxFileSizeKb() As System.Nullable(Of Integer)
        Get
            Return Me.maxFileSizeKbField
        End Get
        Set
            Me.maxFileSizeKbField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True alongside any MaxFileSizeKb assignment that is meant to reach the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MaxFileSizeKbSpecified() As Boolean
        Get
            Return Me.maxFileSizeKbFieldSpecified
        End Get
        Set
            Me.maxFileSizeKbFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Inside this class Name refers to this String property. WorkBadgeDefinitionShare uses the
    ''' separate type Name for UserOrGroup.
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
    ''' One of several independent QueryResult properties. Each of them can be Nothing, a nil
    ''' element or a populated value, with no checks across them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkActivityAudits() As QueryResult
        Get
            Return Me.networkActivityAuditsField
        End Get
        Set
            Me.networkActivityAuditsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkBadgeDefinitions() As QueryResult
        Get
            Return Me.networkBadgeDefinitionsField
        End Get
        Set
            Me.networkBadgeDefinitionsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkBadges() As QueryResult
        Get
            Return Me.networkBadgesField
        End Get
        Set
            Me.networkBadgesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkCollaborationGroups() As QueryResult
        Get
            Return Me.networkCollaborationGroupsField
        End Get
        Set
            Me.networkCollaborationGroupsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkEntitySubscriptions() As QueryResult
        Get
            Return Me.networkEntitySubscriptionsField
        End Get
        Set
            Me.networkEntitySubscriptionsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkMembers() As QueryResult
        Get
            Return Me.networkMembersField
        End Get
        Set
            Me.networkMembersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkModerations() As QueryResult
        Get
            Return Me.networkModerationsField
        End Get
        Set
            Me.networkModerationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkThanks() As QueryResult
        Get
            Return Me.networkThanksField
        End Get
        Set
            Me.networkThanksField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkUserHistoryRecentToNetwork() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToNetworkField
        End Get
        Set
            Me.networkUserHistoryRecentToNetworkField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored apart from EmailSenderAddress. Assigning one of them leaves the other unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewSenderAddress() As String
        Get
            Return Me.newSenderAddressField
        End Get
        Set
            Me.newSenderAddressField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state value. True, False and Nothing map to true, false and xsi:nil on the wire, but
    ''' only while OptionsAllowInternalUserLoginSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowInternalUserLogin() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowInternalUserLoginField
        End Get
        Set
            Me.optionsAllowInternalUserLoginField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag off the wire. Leaving it False suppresses the option entirely,
    ''' whatever its value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowInternalUserLoginSpecified() As Boolean
        Get
            Return Me.optionsAllowInternalUserLoginFieldSpecified
        End Get
        Set
            Me.optionsAllowInternalUserLoginFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowMembersToFlag() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowMembersToFlagField
        End Get
        Set
            Me.optionsAllowMembersToFlagField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowMembersToFlagSpecified() As Boolean
        Get
            Return Me.optionsAllowMembersToFlagFieldSpecified
        End Get
        Set
            Me.optionsAllowMembersToFlagFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsCWBannerState() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsCWBannerStateField
        End Get
        Set
            Me.optionsCWBannerStateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsCWBannerStateSpecified() As Boolean
        Get
            Return Me.optionsCWBannerStateFieldSpecified
        End Get
        Set
            Me.optionsCWBannerStateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsDirectMessagesEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsDirectMessagesEnabledField
        End Get
        Set
            Me.optionsDirectMessagesEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsDirectMessagesEnabledSpecified() As Boolean
        Get
            Return Me.optionsDirectMessagesEnabledFieldSpecified
        End Get
        Set
            Me.optionsDirectMessagesEnabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The name reads as a negative. The class stores the Boolean exactly as given and never
    ''' inverts it, so True is sent as true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsDisableWorkspaceInfo() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsDisableWorkspaceInfoField
        End Get
        Set
            Me.optionsDisableWorkspaceInfoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsDisableWorkspaceInfoSpecified() As Boolean
        Get
            Return Me.optionsDisableWorkspaceInfoFieldSpecified
        End Get
        Set
            Me.optionsDisableWorkspaceInfoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same three-state pairing as the other options. Without its Specified flag set, an assigned
    ''' value is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsEinsteinAnswersEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsEinsteinAnswersEnabledField
        End Get
        Set
            Me.optionsEinsteinAnswersEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsEinsteinAnswersEnabledSpecified() As Boolean
        Get
            Return Me.optionsEinsteinAnswersEnabledFieldSpecified
        End Get
        Set
            Me.optionsEinsteinAnswersEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsEnableTalkingAboutStats() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsEnableTalkingAboutStatsField
        End Get
        Set
            Me.optionsEnableTalkingAboutStatsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsEnableTalkingAboutStatsSpecified() As Boolean
        Get
            Return Me.optionsEnableTalkingAboutStatsFieldSpecified
        End Get
        Set
            Me.optionsEnableTalkingAboutStatsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsEnableTopicAssignmentRules() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsEnableTopicAssignmentRulesField
        End Get
        Set
            Me.optionsEnableTopicAssignmentRulesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsEnableTopicAssignmentRulesSpecified() As Boolean
        Get
            Return Me.optionsEnableTopicAssignmentRulesFieldSpecified
        End Get
        Set
            Me.optionsEnableTopicAssignmentRulesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsGatherCustomerSentimentData() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsGatherCustomerSentimentDataField
        End Get
        Set
            Me.optionsGatherCustomerSentimentDataField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsGatherCustomerSentimentDataSpecified() As Boolean
        Get
            Return Me.optionsGatherCustomerSentimentDataFieldSpecified
        End Get
        Set
            Me.optionsGatherCustomerSentimentDataFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsGuestChatterEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsGuestChatterEnabledField
        End Get
        Set
            Me.optionsGuestChatterEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsGuestChatterEnabledSpecified() As Boolean
        Get
            Return Me.optionsGuestChatterEnabledFieldSpecified
        End Get
        Set
            Me.optionsGuestChatterEnabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of OptionsGuestChatterEnabled above. The class does not tie any option to
    ''' another or require one when another is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsGuestFileAccessEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsGuestFileAccessEnabledField
        End Get
        Set
            Me.optionsGuestFileAccessEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsGuestFileAccessEnabledSpecified() As Boolean
        Get
            Return Me.optionsGuestFileAccessEnabledFieldSpecified
        End Get
        Set
            Me.optionsGuestFileAccessEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsInvitationsEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsInvitationsEnabledField
        End Get
        Set
            Me.optionsInvitationsEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsInvitationsEnabledSpecified() As Boolean
        Get
            Return Me.optionsInvitationsEnabledFieldSpecified
        End Get
        Set
            Me.optionsInvitationsEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsKnowledgeableEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsKnowledgeableEnabledField
        End Get
        Set
            Me.optionsKnowledgeableEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsKnowledgeableEnabledSpecified() As Boolean
        Get
            Return Me.optionsKnowledgeableEnabledFieldSpecified
        End Get
        Set
            Me.optionsKnowledgeableEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsNetworkSentimentAnalysis() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsNetworkSentimentAnalysisField
        End Get
        Set
            Me.optionsNetworkSentimentAnalysisField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsNetworkSentimentAnalysisSpecified() As Boolean
        Get
            Return Me.optionsNetworkSentimentAnalysisFieldSpecified
        End Get
        Set
            Me.optionsNetworkSentimentAnalysisFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsNicknameDisplayEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsNicknameDisplayEnabledField
        End Get
        Set
            Me.optionsNicknameDisplayEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsNicknameDisplayEnabledSpecified() As Boolean
        Get
            Return Me.optionsNicknameDisplayEnabledFieldSpecified
        End Get
        Set
            Me.optionsNicknameDisplayEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsPrivateMessagesEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsPrivateMessagesEnabledField
        End Get
        Set
            Me.optionsPrivateMessagesEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsPrivateMessagesEnabledSpecified() As Boolean
        Get
            Return Me.optionsPrivateMessagesEnabledFieldSpecified
        End Get
        Set
            Me.optionsPrivateMessagesEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsReputationEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsReputationEnabledField
        End Get
        Set
            Me.optionsReputationEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsReputationEnabledSpecified() As Boolean
        Get
            Return Me.optionsReputationEnabledFieldSpecified
        End Get
        Set
            Me.optionsReputationEnabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another negatively named option, stored and sent as given with no inversion. Its flag is
    ''' OptionsReputationRecordConversationsDisabledSpecified below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsReputationRecordConversationsDisabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsReputationRecordConversationsDisabledField
        End Get
        Set
            Me.optionsReputationRecordConversationsDisabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsReputationRecordConversationsDisabledSpecified() As Boolean
        Get
            Return Me.optionsReputationRecordConversationsDisabledFieldSpecified
        End Get
        Set
            Me.optionsReputationRecordConversationsDisabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsSelfRegistrationEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsSelfRegistrationEnabledField
        End Get
        Set
            Me.optionsSelfRegistrationEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsSelfRegistrationEnabledSpecified() As Boolean
        Get
            Return Me.optionsSelfRegistrationEnabledFieldSpecified
        End Get
        Set
            Me.optionsSelfRegistrationEnabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of WelcomeEmailTemplateId. The class does not require a template Id when this is
    ''' True, and does not clear the Id when it is False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsSendWelcomeEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsSendWelcomeEmailField
        End Get
        Set
            Me.optionsSendWelcomeEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsSendWelcomeEmailSpecified() As Boolean
        Get
            Return Me.optionsSendWelcomeEmailFieldSpecified
        End Get
        Set
            Me.optionsSendWelcomeEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsShowAllNetworkSettings() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsShowAllNetworkSettingsField
        End Get
        Set
            Me.optionsShowAllNetworkSettingsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsShowAllNetworkSettingsSpecified() As Boolean
        Get
            Return Me.optionsShowAllNetworkSettingsFieldSpecified
        End Get
        Set
            Me.optionsShowAllNetworkSettingsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsSiteAsContainerEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsSiteAsContainerEnabledField
        End Get
        Set
            Me.optionsSiteAsContainerEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsSiteAsContainerEnabledSpecified() As Boolean
        Get
            Return Me.optionsSiteAsContainerEnabledFieldSpecified
        End Get
        Set
            Me.optionsSiteAsContainerEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsTopicSuggestionsEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsTopicSuggestionsEnabledField
        End Get
        Set
            Me.optionsTopicSuggestionsEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsTopicSuggestionsEnabledSpecified() As Boolean
        Get
            Return Me.optionsTopicSuggestionsEnabledFieldSpecified
        End Get
        Set
            Me.optionsTopicSuggestionsEnabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last of the option pairs. Like every other pair, it is omitted until
    ''' OptionsUpDownVoteEnabledSpecified is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsUpDownVoteEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsUpDownVoteEnabledField
        End Get
        Set
            Me.optionsUpDownVoteEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsUpDownVoteEnabledSpecified() As Boolean
        Get
            Return Me.optionsUpDownVoteEnabledFieldSpecified
        End Get
        Set
            Me.optionsUpDownVoteEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SelfRegProfileId() As String
        Get
            Return Me.selfRegProfileIdField
        End Get
        Set
            Me.selfRegProfileIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text status. Comparisons against it are the caller's responsibility, since no values
    ''' are defined here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A timestamp written as xs:dateTime. It needs SystemModstampSpecified set to True before it
    ''' is sent.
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
    ''' Set by XmlSerializer when a SystemModstamp element is read, and consulted before
    ''' SystemModstamp is written.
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
    ''' A plain String with no URL handling. The serializer writes whatever text is stored and only
    ''' escapes XML characters.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UrlPathPrefix() As String
        Get
            Return Me.urlPathPrefixField
        End Get
        Set
            Me.urlPathPrefixField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing value here still produces a nil WelcomeEmailTemplateId element, because no
    ''' Specified flag exists for strings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WelcomeEmailTemplateId() As String
        Get
            Return Me.welcomeEmailTemplateIdField
        End Get
        Set
            Me.welcomeEmailTemplateIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries the same attribute set and namespace as Network. The record links a WorkBadgeDefinition
''' parent to a holder through both Ids and nested objects, and it also inherits sObject, whose
''' members are written first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WorkBadgeDefinitionShare
    Inherits sObject
    
    ''' <summary>
    ''' Access level as free text. No set of allowed values is enforced here.
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' Nullable Boolean with a flag. Nothing with the flag True sends xsi:nil, which the XML keeps
    ''' distinct from false.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The nested parent and its Id are separate fields with no syncing between them, so one may be
    ''' filled while the other is Nothing.
    ''' </summary>
    Private parentField As WorkBadgeDefinition
    
    Private parentIdField As String
    
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as Name rather than User, so the nested UserOrGroup element is read into the Name
    ''' type.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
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
    ''' Three-state on the wire, like the Network options, and sent only while IsDeletedSpecified is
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
    ''' XmlIgnore'd flag, found by name and set on read when an IsDeleted element is present.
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
    ''' Written as xs:dateTime and gated by LastModifiedDateSpecified in this class, not by the
    ''' Network property of the same name.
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
    ''' Independent of Network.LastModifiedDateSpecified. Each class instance keeps its own flags.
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
    ''' Holds a nested WorkBadgeDefinition. It may be Nothing while ParentId is set, or the other
    ''' way round.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As WorkBadgeDefinition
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
    ''' Row cause as free text, passed through unchanged in both directions.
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
    ''' The Id counterpart of UserOrGroup. The class does not check that it matches the nested
    ''' object's Id.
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
