' Defines the value sets and callback signatures used when exchanging SOAP messages with a service
' in the urn:enterprise.soap.sforce.com namespace. Each enum is marked for XmlSerializer, which
' writes and reads a member as text equal to its exact name. That makes member spelling and casing
' the wire contract, while the integer behind each member follows declaration order. The delegates
' after the enums give one handler signature per asynchronous operation, each pairing the raising
' object with an arguments type specific to that operation. Nothing here holds state or depends on
' the order of calls.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Lists the status codes the service can report for an operation. No member carries an
''' XmlEnumAttribute, so XmlSerializer maps each one to text equal to its name. When it reads text
''' that matches no member, it throws InvalidOperationException. A code the service starts sending
''' later therefore fails deserialization of the whole message until a member with that exact name
''' is added here. SerializableAttribute also permits runtime binary serialization, which records
''' the numeric value rather than the name.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")> _
Public Enum StatusCode
    ''' <summary>
    ''' As the first member with no explicit value, this one is 0, and each later member is one more
    ''' than the one before it. So ALREADY_IN_PROCESS is 1, and XCLEAN_UNEXPECTED_ERROR, the last of
    ''' the 345 members, is 344.
    ''' </summary>
    ALL_OR_NONE_OPERATION_ROLLED_BACK
    ALREADY_IN_PROCESS
    APEX_DATA_ACCESS_RESTRICTION
    ASSIGNEE_TYPE_REQUIRED
    AURA_COMPILE_ERROR
    BAD_CUSTOM_ENTITY_PARENT_DOMAIN
    BCC_NOT_ALLOWED_IF_BCC_COMPLIANCE_ENABLED
    CANNOT_CASCADE_PRODUCT_ACTIVE
    CANNOT_CHANGE_FIELD_TYPE_OF_APEX_REFERENCED_FIELD
    CANNOT_CHANGE_FIELD_TYPE_OF_REFERENCED_FIELD
    CANNOT_CREATE_ANOTHER_MANAGED_PACKAGE
    CANNOT_DEACTIVATE_DIVISION
    CANNOT_DELETE_GLOBAL_ACTION_LIST
    CANNOT_DELETE_LAST_DATED_CONVERSION_RATE
    CANNOT_DELETE_MANAGED_OBJECT
    CANNOT_DISABLE_LAST_ADMIN
    CANNOT_ENABLE_IP_RESTRICT_REQUESTS
    CANNOT_EXECUTE_FLOW_TRIGGER
    CANNOT_FREEZE_SELF
    CANNOT_INSERT_UPDATE_ACTIVATE_ENTITY
    CANNOT_MODIFY_MANAGED_OBJECT
    CANNOT_PASSWORD_LOCKOUT
    CANNOT_POST_TO_ARCHIVED_GROUP
    CANNOT_RENAME_APEX_REFERENCED_FIELD
    CANNOT_RENAME_APEX_REFERENCED_OBJECT
    CANNOT_RENAME_REFERENCED_FIELD
    CANNOT_RENAME_REFERENCED_OBJECT
    CANNOT_REPARENT_RECORD
    CANNOT_UPDATE_CONVERTED_LEAD
    CANT_DISABLE_CORP_CURRENCY
    CANT_UNSET_CORP_CURRENCY
    CHILD_SHARE_FAILS_PARENT
    CIRCULAR_DEPENDENCY
    CLEAN_SERVICE_ERROR
    COLLISION_DETECTED
    COMMERCIAL_CONTROL_ERROR
    COMMUNITY_NOT_ACCESSIBLE
    CONFLICTING_ENVIRONMENT_HUB_MEMBER
    CONFLICTING_SSO_USER_MAPPING
    CUSTOM_APEX_ERROR
    CUSTOM_CLOB_FIELD_LIMIT_EXCEEDED
    CUSTOM_ENTITY_OR_FIELD_LIMIT
    CUSTOM_FIELD_INDEX_LIMIT_EXCEEDED
    CUSTOM_INDEX_EXISTS
    CUSTOM_LINK_LIMIT_EXCEEDED
    CUSTOM_METADATA_LIMIT_EXCEEDED
    CUSTOM_METADATA_REL_FIELD_MANAGEABILITY
    CUSTOM_SETTINGS_LIMIT_EXCEEDED
    CUSTOM_TAB_LIMIT_EXCEEDED
    DATAASSESSMENT_CONFIG_ASSESSMENT_IN_PROGRESS_ERROR
    DATAASSESSMENT_CONFIG_SERVICE_ERROR
    DATACLOUDADDRESS_NO_RECORDS_FOUND
    DATACLOUDADDRESS_PROCESSING_ERROR
    DATACLOUDADDRESS_SERVER_ERROR
    DELETE_FAILED
    DELETE_NOT_ALLOWED
    DELETE_OPERATION_TOO_LARGE
    DELETE_REQUIRED_ON_CASCADE
    DEPENDENCY_EXISTS
    DUPLICATES_DETECTED
    DUPLICATE_CASE_SOLUTION
    DUPLICATE_COMM_NICKNAME
    DUPLICATE_CUSTOM_ENTITY_DEFINITION
    DUPLICATE_CUSTOM_TAB_MOTIF
    DUPLICATE_DEVELOPER_NAME
    DUPLICATE_EXTERNAL_ID
    DUPLICATE_MASTER_LABEL
    DUPLICATE_SENDER_DISPLAY_NAME
    DUPLICATE_USERNAME
    DUPLICATE_VALUE
    EMAIL_ADDRESS_BOUNCED
    EMAIL_EXTERNAL_TRANSPORT_CONNECTION_ERROR
    EMAIL_EXTERNAL_TRANSPORT_PERMISSION_ERROR
    EMAIL_EXTERNAL_TRANSPORT_TOKEN_ERROR
    EMAIL_EXTERNAL_TRANSPORT_TOO_MANY_REQUESTS_ERROR
    EMAIL_EXTERNAL_TRANSPORT_UNKNOWN_ERROR
    EMAIL_NOT_PROCESSED_DUE_TO_PRIOR_ERROR
    EMAIL_OPTED_OUT
    EMAIL_TEMPLATE_FORMULA_ERROR
    EMAIL_TEMPLATE_MERGEFIELD_ACCESS_ERROR
    EMAIL_TEMPLATE_MERGEFIELD_ERROR
    EMAIL_TEMPLATE_MERGEFIELD_VALUE_ERROR
    EMAIL_TEMPLATE_PROCESSING_ERROR
    EMPTY_SCONTROL_FILE_NAME
    ENHANCED_EMAIL_TEMPLATE_COMPILATION_ERROR
    ENTITY_FAILED_IFLASTMODIFIED_ON_UPDATE
    ENTITY_IS_ARCHIVED
    ENTITY_IS_DELETED
    ENTITY_IS_LOCKED
    ENTITY_SAVE_ERROR
    ENTITY_SAVE_VALIDATION_ERROR
    ENVIRONMENT_HUB_MEMBERSHIP_CONFLICT
    ENVIRONMENT_HUB_MEMBERSHIP_ERROR_JOINING_HUB
    ENVIRONMENT_HUB_MEMBERSHIP_USER_ALREADY_IN_HUB
    ENVIRONMENT_HUB_MEMBERSHIP_USER_NOT_ORG_ADMIN
    ERROR_IN_MAILER
    EXCHANGE_WEB_SERVICES_URL_INVALID
    FAILED_ACTIVATION
    FIELD_CUSTOM_VALIDATION_EXCEPTION
    FIELD_FILTER_VALIDATION_EXCEPTION
    FIELD_INTEGRITY_EXCEPTION
    FIELD_KEYWORD_LIST_MATCH_LIMIT
    FIELD_MAPPING_ERROR
    FIELD_MODERATION_RULE_BLOCK
    FIELD_NOT_UPDATABLE
    FILE_EXTENSION_NOT_ALLOWED
    FILE_SIZE_LIMIT_EXCEEDED
    FILTERED_LOOKUP_LIMIT_EXCEEDED
    FIND_DUPLICATES_ERROR
    FLOW_EXCEPTION
    FUNCTIONALITY_NOT_ENABLED
    HAS_PUBLIC_REFERENCES
    HTML_FILE_UPLOAD_NOT_ALLOWED
    IMAGE_TOO_LARGE
    INACTIVE_OWNER_OR_USER
    INACTIVE_RULE_ERROR
    INSERT_UPDATE_DELETE_NOT_ALLOWED_DURING_MAINTENANCE
    INSUFFICIENT_ACCESS_ON_CROSS_REFERENCE_ENTITY
    INSUFFICIENT_ACCESS_OR_READONLY
    INSUFFICIENT_ACCESS_TO_INSIGHTSEXTERNALDATA
    INSUFFICIENT_CREDITS
    ''' <summary>
    ''' INTERNAL_ERROR gets its value purely from position, like every member here. Sorting or
    ''' regrouping the list changes no XML text but renumbers members, so reorder only if nothing
    ''' depends on the integers.
    ''' </summary>
    INTERNAL_ERROR
    INVALID_ACCESS_LEVEL
    INVALID_ACCESS_TOKEN
    INVALID_API_INPUT
    INVALID_ARGUMENT_TYPE
    INVALID_ASSIGNEE_TYPE
    INVALID_ASSIGNMENT_RULE
    INVALID_BATCH_OPERATION
    INVALID_CONTENT_TYPE
    INVALID_CREDIT_CARD_INFO
    INVALID_CROSS_REFERENCE_KEY
    INVALID_CROSS_REFERENCE_TYPE_FOR_FIELD
    INVALID_CURRENCY_CONV_RATE
    INVALID_CURRENCY_CORP_RATE
    INVALID_CURRENCY_ISO
    INVALID_DATASET_REFERENCE_INPUT
    INVALID_DATA_CATEGORY_GROUP_REFERENCE
    INVALID_DATA_URI
    INVALID_EMAIL_ADDRESS
    INVALID_EMPTY_KEY_OWNER
    INVALID_ENTITY_FOR_MATCH_ENGINE_ERROR
    INVALID_ENTITY_FOR_MATCH_OPERATION_ERROR
    INVALID_ENTITY_FOR_UPSERT
    INVALID_ENVIRONMENT_HUB_MEMBER
    INVALID_EVENT_DELIVERY
    INVALID_EVENT_INPUT
    INVALID_EVENT_SUBSCRIPTION
    INVALID_EXTENSION_ID
    INVALID_FIELD
    INVALID_FIELD_FOR_INSERT_UPDATE
    INVALID_FIELD_WHEN_USING_TEMPLATE
    INVALID_FILTER_ACTION
    INVALID_GOOGLE_DOCS_URL
    INVALID_ID_FIELD
    INVALID_INET_ADDRESS
    INVALID_INPUT
    INVALID_KEY_FIELD_INPUT
    INVALID_LINEITEM_CLONE_STATE
    INVALID_MARKUP
    INVALID_MASTER_OR_TRANSLATED_SOLUTION
    INVALID_MESSAGE_ID_REFERENCE
    INVALID_NAMESPACE_PREFIX
    INVALID_OAUTH_URL
    INVALID_OPERATION
    INVALID_OPERATOR
    INVALID_OR_NULL_FOR_RESTRICTED_PICKLIST
    INVALID_OWNER
    INVALID_PACKAGE_LICENSE
    INVALID_PACKAGE_VERSION
    INVALID_PARTNER_NETWORK_STATUS
    INVALID_PAYLOAD_VERSION
    INVALID_PERSON_ACCOUNT_OPERATION
    INVALID_PROVIDER_TYPE
    INVALID_QUERY_LOCATOR
    INVALID_READ_ONLY_USER_DML
    INVALID_REFRESH_TOKEN
    INVALID_RUNTIME_VALUE
    INVALID_SAVE_AS_ACTIVITY_FLAG
    ''' <summary>
    ''' Holds 179 by position. Inserting a member anywhere above it moves it to 180, which breaks
    ''' any code that stores, casts or compares the numeric value instead of the name.
    ''' </summary>
    INVALID_SESSION_ID
    INVALID_SETUP_OWNER
    INVALID_SIGNUP_COUNTRY
    INVALID_SIGNUP_OPTION
    INVALID_SITE_DELETE_EXCEPTION
    INVALID_SITE_FILE_IMPORTED_EXCEPTION
    INVALID_SITE_FILE_TYPE_EXCEPTION
    INVALID_STATUS
    INVALID_SUBDOMAIN
    INVALID_TEXT_REPRESENTATION
    INVALID_TYPE
    INVALID_TYPE_FOR_OPERATION
    INVALID_TYPE_ON_FIELD_IN_RECORD
    INVALID_USERID
    IP_RANGE_LIMIT_EXCEEDED
    ITEM_NOT_FOUND
    JIGSAW_IMPORT_LIMIT_EXCEEDED
    LICENSE_LIMIT_EXCEEDED
    LIGHT_PORTAL_USER_EXCEPTION
    LIMIT_EXCEEDED
    MALFORMED_ID
    MANAGER_NOT_DEFINED
    MASSMAIL_RETRY_LIMIT_EXCEEDED
    MASS_MAIL_LIMIT_EXCEEDED
    MATCH_DEFINITION_ERROR
    MATCH_OPERATION_ERROR
    MATCH_OPERATION_INVALID_ENGINE_ERROR
    MATCH_OPERATION_INVALID_RULE_ERROR
    MATCH_OPERATION_MISSING_ENGINE_ERROR
    MATCH_OPERATION_MISSING_OBJECT_TYPE_ERROR
    MATCH_OPERATION_MISSING_OPTIONS_ERROR
    MATCH_OPERATION_MISSING_RULE_ERROR
    MATCH_OPERATION_UNKNOWN_RULE_ERROR
    MATCH_OPERATION_UNSUPPORTED_VERSION_ERROR
    MATCH_PRECONDITION_FAILED
    MATCH_RUNTIME_ERROR
    MATCH_SERVICE_ERROR
    MATCH_SERVICE_TIMED_OUT
    MATCH_SERVICE_UNAVAILABLE_ERROR
    MAXIMUM_CCEMAILS_EXCEEDED
    MAXIMUM_DASHBOARD_COMPONENTS_EXCEEDED
    MAXIMUM_HIERARCHY_CHILDREN_REACHED
    MAXIMUM_HIERARCHY_LEVELS_REACHED
    MAXIMUM_HIERARCHY_TREE_SIZE_REACHED
    MAXIMUM_SIZE_OF_ATTACHMENT
    MAXIMUM_SIZE_OF_DOCUMENT
    MAX_ACTIONS_PER_RULE_EXCEEDED
    MAX_ACTIVE_RULES_EXCEEDED
    MAX_APPROVAL_STEPS_EXCEEDED
    MAX_DEPTH_IN_FLOW_EXECUTION
    MAX_FORMULAS_PER_RULE_EXCEEDED
    MAX_LIMIT_EXCEEDED
    MAX_RULES_EXCEEDED
    MAX_RULE_ENTRIES_EXCEEDED
    ''' <summary>
    ''' The spelling must stay exactly as written, because the serializer compares it character for
    ''' character with the text the service sends.
    ''' </summary>
    MAX_TASK_DESCRIPTION_EXCEEEDED
    MAX_TM_RULES_EXCEEDED
    MAX_TM_RULE_ITEMS_EXCEEDED
    MAX_TRIGGERS_EXCEEDED
    MERGE_FAILED
    METADATA_FIELD_UPDATE_ERROR
    MISSING_ARGUMENT
    MISSING_RECORD
    MIXED_DML_OPERATION
    NONUNIQUE_SHIPPING_ADDRESS
    NO_ACCESS_TOKEN
    NO_ACCESS_TOKEN_FROM_REFRESH
    NO_APPLICABLE_PROCESS
    NO_ATTACHMENT_PERMISSION
    NO_AUTH_PROVIDER
    NO_INACTIVE_DIVISION_MEMBERS
    NO_MASS_MAIL_PERMISSION
    NO_PARTNER_PERMISSION
    NO_REFRESH_TOKEN
    NO_SUCH_USER_EXISTS
    NO_TOKEN_ENDPOINT
    NUMBER_OUTSIDE_VALID_RANGE
    NUM_HISTORY_FIELDS_BY_SOBJECT_EXCEEDED
    OPTED_OUT_OF_MASS_MAIL
    OP_WITH_INVALID_USER_TYPE_EXCEPTION
    ORCHESTRATION_INVALID
    PACKAGE_LICENSE_REQUIRED
    PACKAGING_API_INSTALL_FAILED
    PACKAGING_API_UNINSTALL_FAILED
    PALI_INVALID_ACTION_ID
    PALI_INVALID_ACTION_NAME
    PALI_INVALID_ACTION_TYPE
    PAL_INVALID_ASSISTANT_RECOMMENDATION_TYPE_ID
    PAL_INVALID_ENTITY_ID
    PAL_INVALID_FLEXIPAGE_ID
    PAL_INVALID_LAYOUT_ID
    PAL_INVALID_PARAMETERS
    PAYLOAD_SIZE_EXCEEDED
    PA_API_EXCEPTION
    PA_AXIS_FAULT
    PA_INVALID_ID_EXCEPTION
    PA_NO_ACCESS_EXCEPTION
    PA_NO_DATA_FOUND_EXCEPTION
    PA_URI_SYNTAX_EXCEPTION
    PA_VISIBLE_ACTIONS_FILTER_ORDERING_EXCEPTION
    PORTAL_NO_ACCESS
    PORTAL_USER_ALREADY_EXISTS_FOR_CONTACT
    PORTAL_USER_CREATION_RESTRICTED_WITH_ENCRYPTION
    PRIVATE_CONTACT_ON_ASSET
    PROCESSING_HALTED
    QA_INVALID_CREATE_FEED_ITEM
    QA_INVALID_SUCCESS_MESSAGE
    QUERY_TIMEOUT
    QUICK_ACTION_LIST_ITEM_NOT_ALLOWED
    QUICK_ACTION_LIST_NOT_ALLOWED
    RECORD_IN_USE_BY_WORKFLOW
    REL_FIELD_BAD_ACCESSIBILITY
    REPUTATION_MINIMUM_NUMBER_NOT_REACHED
    REQUEST_RUNNING_TOO_LONG
    REQUIRED_FEATURE_MISSING
    REQUIRED_FIELD_MISSING
    RETRIEVE_EXCHANGE_ATTACHMENT_FAILED
    RETRIEVE_EXCHANGE_EMAIL_FAILED
    RETRIEVE_EXCHANGE_EVENT_FAILED
    RETRIEVE_GOOGLE_EMAIL_FAILED
    RETRIEVE_GOOGLE_EVENT_FAILED
    RETRIEVE_USER_CONFIG_ERROR
    SALESFORCE_INBOX_TRANSPORT_CONNECTION_ERROR
    SALESFORCE_INBOX_TRANSPORT_TOKEN_ERROR
    SALESFORCE_INBOX_TRANSPORT_UNKNOWN_ERROR
    SELF_REFERENCE_FROM_FLOW
    SELF_REFERENCE_FROM_TRIGGER
    SHARE_NEEDED_FOR_CHILD_OWNER
    SINGLE_EMAIL_LIMIT_EXCEEDED
    SOCIAL_ACCOUNT_NOT_FOUND
    SOCIAL_ACTION_INVALID
    SOCIAL_PERSONA_NOT_FOUND
    SOCIAL_POST_INVALID
    SOCIAL_POST_NOT_FOUND
    STANDARD_PRICE_NOT_DEFINED
    STORAGE_LIMIT_EXCEEDED
    STRING_TOO_LONG
    SUBDOMAIN_IN_USE
    TABSET_LIMIT_EXCEEDED
    TEMPLATE_NOT_ACTIVE
    TEMPLATE_NOT_FOUND
    TERMS_OF_SERVICE_UNREAD
    TERRITORY_REALIGN_IN_PROGRESS
    TEXT_DATA_OUTSIDE_SUPPORTED_CHARSET
    TOO_MANY_APEX_REQUESTS
    TOO_MANY_ENUM_VALUE
    TOO_MANY_POSSIBLE_USERS_EXIST
    TRANSFER_REQUIRES_READ
    UNABLE_TO_LOCK_ROW
    UNAVAILABLE_RECORDTYPE_EXCEPTION
    UNAVAILABLE_REF
    UNDELETE_FAILED
    UNKNOWN_EXCEPTION
    UNKNOWN_TOKEN_ERROR
    UNSAFE_HTML_CONTENT
    UNSPECIFIED_EMAIL_ADDRESS
    ''' <summary>
    ''' As with every member, changing this spelling would make the matching text in a response fail
    ''' to parse. It would also change what is written into requests.
    ''' </summary>
    UNSUPPORTED_APEX_TRIGGER_OPERATON
    UNSUPPORTED_SOCIAL_PROVIDER
    UNVERIFIED_SENDER_ADDRESS
    UPDATE_GOOGLE_EMAIL_LABEL_FAILED
    USER_OWNS_PORTAL_ACCOUNT_EXCEPTION
    USER_WITH_APEX_SHARES_EXCEPTION
    VF_COMPILE_ERROR
    WEBLINK_SIZE_LIMIT_EXCEEDED
    WEBLINK_URL_INVALID
    WRONG_CONTROLLER_TYPE
    ''' <summary>
    ''' Adding new codes after this last member keeps every existing integer unchanged. Inserting
    ''' them in alphabetical position shifts all the members that follow.
    ''' </summary>
    XCLEAN_UNEXPECTED_ERROR
End Enum

''' <summary>
''' Two-value enum written as LeftToRight or TopToBottom with that exact casing. XmlTypeAttribute
''' here sets only the namespace, so the schema type name is taken from the enum name itself, and
''' renaming the enum changes it.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")> _
Public Enum TabOrderType
    ''' <summary>
    ''' LeftToRight is 0, which is also the default of any enum field. A TabOrderType field that is
    ''' never assigned therefore reads as LeftToRight.
    ''' </summary>
    LeftToRight
    TopToBottom
End Enum

''' <summary>
''' Member names mix casing because XML text comparison is case-sensitive: each name must equal the
''' literal the service uses. Renaming one to follow .NET naming conventions would need an
''' XmlEnumAttribute carrying the old text.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")> _
Public Enum WebLinkPosition
    fullScreen
    ''' <summary>
    ''' The member named none is an ordinary value, 1, written as the text none. It is a distinct
    ''' choice, not the same thing as leaving the position unset.
    ''' </summary>
    none
    topLeft
End Enum

''' <summary>
''' Values run url 0, sControl 1, javascript 2, page 3, flow 4. The XML text is the member name, so
''' sControl is sent and expected with its capital C.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")> _
Public Enum WebLinkType
    url
    sControl
    javascript
    page
    flow
End Enum

''' <summary>
''' Five window modes, numbered 0 to 4 in the order listed. onClickJavaScript, with its internal
''' capitals, is the exact text the serializer reads and writes.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")> _
Public Enum WebLinkWindowType
    newWindow
    sidebar
    noSidebar
    replace
    onClickJavaScript
End Enum

''' <summary>
''' The lowercase first letter matters because XmlTypeAttribute gives no TypeName. The .NET name
''' becomes the schema type name, so renaming the enum would change the type name the serializer
''' emits and expects.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")> _
Public Enum differenceType
    DIFFERENT
    ''' <summary>
    ''' NULL is an ordinary member with value 1 and XML text NULL. An enum field can never hold
    ''' Nothing, so in an object this member, not a missing value, represents that outcome.
    ''' </summary>
    NULL
    SAME
    SIMILAR
End Enum

''' <summary>
''' Each delegate below is a Sub taking Object and an arguments type specific to one operation, so
''' it returns nothing to whoever raises the event. A method whose second parameter is exactly that
''' arguments type fits only this delegate. Under VB relaxed delegate conversion, a method declaring
''' both parameters as Object can be attached to several of these.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub deleteCompletedEventHandler(ByVal sender As Object, ByVal e As deleteCompletedEventArgs)

''' <summary>
''' emptyRecycleBin has its own arguments type, separate from delete's above. A handler written for
''' one cannot take the other's arguments unless its parameter is widened.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub emptyRecycleBinCompletedEventHandler(ByVal sender As Object, ByVal e As emptyRecycleBinCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub createCompletedEventHandler(ByVal sender As Object, ByVal e As createCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub deleteByExampleCompletedEventHandler(ByVal sender As Object, ByVal e As deleteByExampleCompletedEventArgs)

''' <summary>
''' The delegate declares no return value, so whatever the conversion produces can reach a handler
''' only through the e argument.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub convertLeadCompletedEventHandler(ByVal sender As Object, ByVal e As convertLeadCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub changeOwnPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As changeOwnPasswordCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub executeListViewCompletedEventHandler(ByVal sender As Object, ByVal e As executeListViewCompletedEventArgs)

''' <summary>
''' Kept separate from the describeSObjects delegate that follows; the two differ only in their
''' argument type. A caller moving from the single-object call to the multi-object call must change
''' its handler's second parameter to match.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSObjectCompletedEventHandler(ByVal sender As Object, ByVal e As describeSObjectCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSObjectsCompletedEventHandler(ByVal sender As Object, ByVal e As describeSObjectsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As describeLayoutCompletedEventArgs)

''' <summary>
''' describeGlobal and describeGlobalTheme below have unrelated arguments types. Sharing one handler
''' between their events needs the relaxed Object form rather than a specific type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeGlobalCompletedEventHandler(ByVal sender As Object, ByVal e As describeGlobalCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeGlobalThemeCompletedEventHandler(ByVal sender As Object, ByVal e As describeGlobalThemeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeThemeCompletedEventHandler(ByVal sender As Object, ByVal e As describeThemeCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSearchScopeOrderCompletedEventHandler(ByVal sender As Object, ByVal e As describeSearchScopeOrderCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSearchableEntitiesCompletedEventHandler(ByVal sender As Object, ByVal e As describeSearchableEntitiesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeCompactLayoutsCompletedEventHandler(ByVal sender As Object, ByVal e As describeCompactLayoutsCompletedEventArgs)

''' <summary>
''' The primary variant takes describePrimaryCompactLayoutsCompletedEventArgs, not the arguments
''' type of describeCompactLayouts above. Attaching the wrong handler is a compile-time mismatch
''' unless parameters are declared as Object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describePrimaryCompactLayoutsCompletedEventHandler(ByVal sender As Object, ByVal e As describePrimaryCompactLayoutsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeApprovalLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As describeApprovalLayoutCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSoftphoneLayoutCompletedEventHandler(ByVal sender As Object, ByVal e As describeSoftphoneLayoutCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSearchLayoutsCompletedEventHandler(ByVal sender As Object, ByVal e As describeSearchLayoutsCompletedEventArgs)

''' <summary>
''' describeQuickActions and describeAvailableQuickActions each get their own delegate and arguments
''' type. Code reacting to both needs two handlers, or one declared with Object parameters that
''' inspects e at run time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeQuickActionsCompletedEventHandler(ByVal sender As Object, ByVal e As describeQuickActionsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeAvailableQuickActionsCompletedEventHandler(ByVal sender As Object, ByVal e As describeAvailableQuickActionsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeKnowledgeSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As describeKnowledgeSettingsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeVisualForceCompletedEventHandler(ByVal sender As Object, ByVal e As describeVisualForceCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSObjectListViewsCompletedEventHandler(ByVal sender As Object, ByVal e As describeSObjectListViewsCompletedEventArgs)

''' <summary>
''' Distinct from describeSObjectListViews above even though both concern list views. Each signature
''' binds to its own arguments type, so the two cannot be swapped.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeSoqlListViewsCompletedEventHandler(ByVal sender As Object, ByVal e As describeSoqlListViewsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeAppMenuCompletedEventHandler(ByVal sender As Object, ByVal e As describeAppMenuCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeTabsCompletedEventHandler(ByVal sender As Object, ByVal e As describeTabsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeNounsCompletedEventHandler(ByVal sender As Object, ByVal e As describeNounsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describePathAssistantsCompletedEventHandler(ByVal sender As Object, ByVal e As describePathAssistantsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeDataCategoryGroupsCompletedEventHandler(ByVal sender As Object, ByVal e As describeDataCategoryGroupsCompletedEventArgs)

''' <summary>
''' The structures variant has its own arguments type rather than reusing the one for
''' describeDataCategoryGroups. A single handler for both must accept Object and test the type of e.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeDataCategoryGroupStructuresCompletedEventHandler(ByVal sender As Object, ByVal e As describeDataCategoryGroupStructuresCompletedEventArgs)

''' <summary>
''' describeAllTabs and describeTabs have separate delegates. Switching a caller from one operation
''' to the other means changing the handler's argument type as well.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")> _
Public Delegate Sub describeAllTabsCompletedEventHandler(ByVal sender As Object, ByVal e As describeAllTabsCompletedEventArgs)
