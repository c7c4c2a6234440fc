' Defines XML-serializable data classes for three record shapes exchanged in the enterprise SOAP
' namespaces: an entity description, the publisher that owns it, and per-record-type availability
' flags. EntityDefinition links to the other two through its Publisher property and its
' RecordTypesSupported array, and it holds nested child lists as QueryResult objects, so one
' deserialized EntityDefinition can carry a whole object graph. All behavior comes from
' XmlSerializer attributes. Every Nullable(Of ...) property is paired with an XmlIgnore'd
' ...Specified flag that decides whether its element is written at all, and IsNullable:=true makes
' Nothing appear as an xsi:nil element instead of disappearing. No accessor validates or derives
' anything; each one only reads or writes its backing field, and Option Strict Off allows implicit
' narrowing and late binding throughout.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EntityDefinition
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Backing field for a nested result set of related records. The QueryResult is stored exactly
    ''' as received, and no paging or merging happens in this class. The same applies to every other
    ''' QueryResult-typed field here: fieldsField, ownerChangeOptionsField, particlesField,
    ''' relationshipDomainsField and searchLayoutsField.
    ''' </summary>
    Private childRelationshipsField As ValreRex.SF.QueryResult
    
    ''' <summary>
    ''' Holds the expanded related object, while dataStewardIdField below holds its key. The two are
    ''' independent fields, so setting one never updates or clears the other, and callers that
    ''' change one must keep the pair consistent themselves.
    ''' </summary>
    Private dataStewardField As ValreRex.SF.Name
    
    ''' <summary>
    ''' Key counterpart of dataStewardField. It is serialized as its own element, so a message can
    ''' carry the key alone, the object alone, or both.
    ''' </summary>
    Private dataStewardIdField As String
    
    Private defaultCompactLayoutIdField As String
    
    ''' <summary>
    ''' URL-valued fields such as this one, editDefinitionUrlField, editUrlField,
    ''' helpSettingPageUrlField and newUrlField are plain strings. Nothing parses or checks them, so
    ''' malformed or relative values round-trip unchanged.
    ''' </summary>
    Private detailUrlField As String
    
    Private developerNameField As String
    
    Private durableIdField As String
    
    Private editDefinitionUrlField As String
    
    Private editUrlField As String
    
    ''' <summary>
    ''' Sharing-model fields are free strings rather than an enum. Any value the service sends is
    ''' accepted on deserialization, and no set of allowed values is enforced here.
    ''' </summary>
    Private externalSharingModelField As String
    
    Private fieldsField As ValreRex.SF.QueryResult
    
    ''' <summary>
    ''' First of the tri-state flags. Nothing means no value, and the paired ...Specified field
    ''' below controls whether the element exists at all. The value and the flag are stored
    ''' separately, so they can disagree (for example HasSubtypes = True with HasSubtypesSpecified =
    ''' False), and in that case the serializer drops the True.
    ''' </summary>
    Private hasSubtypesField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private hasSubtypesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with helpSettingPageUrlField. Both are independent strings, and neither is derived
    ''' from the other.
    ''' </summary>
    Private helpSettingPageNameField As String
    
    Private helpSettingPageUrlField As String
    
    Private internalSharingModelField As String
    
    ''' <summary>
    ''' Each Nullable(Of Boolean) field from here through isWorkflowEnabledField follows the same
    ''' pattern as hasSubtypesField: a value field plus a ...FieldSpecified flag that defaults to
    ''' False on a new instance.
    ''' </summary>
    Private isApexTriggerableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isApexTriggerableFieldSpecified As Boolean
    
    Private isAutoActivityCaptureEnabledField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isAutoActivityCaptureEnabledFieldSpecified As Boolean
    
    Private isCompactLayoutableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isCompactLayoutableFieldSpecified As Boolean
    
    Private isCustomSettingField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isCustomSettingFieldSpecified As Boolean
    
    Private isCustomizableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isCustomizableFieldSpecified As Boolean
    
    Private isDeprecatedAndHiddenField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isDeprecatedAndHiddenFieldSpecified As Boolean
    
    ''' <summary>
    ''' The three IsEver... flags (creatable, deletable, updatable) are stored and serialized
    ''' separately. No combination of them is checked for consistency in this class.
    ''' </summary>
    Private isEverCreatableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isEverCreatableFieldSpecified As Boolean
    
    Private isEverDeletableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isEverDeletableFieldSpecified As Boolean
    
    Private isEverUpdatableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isEverUpdatableFieldSpecified As Boolean
    
    Private isFeedEnabledField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isFeedEnabledFieldSpecified As Boolean
    
    Private isIdEnabledField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isIdEnabledFieldSpecified As Boolean
    
    Private isLayoutableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isLayoutableFieldSpecified As Boolean
    
    Private isMruEnabledField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isMruEnabledFieldSpecified As Boolean
    
    Private isProcessEnabledField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isProcessEnabledFieldSpecified As Boolean
    
    Private isQueryableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isQueryableFieldSpecified As Boolean
    
    Private isReplicateableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isReplicateableFieldSpecified As Boolean
    
    Private isRetrieveableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isRetrieveableFieldSpecified As Boolean
    
    Private isSearchLayoutableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isSearchLayoutableFieldSpecified As Boolean
    
    Private isSearchableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isSearchableFieldSpecified As Boolean
    
    Private isSubtypeField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isSubtypeFieldSpecified As Boolean
    
    Private isTriggerableField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isTriggerableFieldSpecified As Boolean
    
    Private isWorkflowEnabledField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isWorkflowEnabledFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored verbatim. No length or format rule is applied to the prefix.
    ''' </summary>
    Private keyPrefixField As String
    
    Private labelField As String
    
    ''' <summary>
    ''' Expanded user object for the last modifier, paired with lastModifiedByIdField. As with the
    ''' data steward pair, the object and its key are not kept in sync by this class.
    ''' </summary>
    Private lastModifiedByField As ValreRex.SF.User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Timestamp held as Nullable(Of Date). When written, XmlSerializer formats it as an
    ''' xs:dateTime string, and on read it parses that string back. It carries its own Specified
    ''' flag like the Boolean fields.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    '''<remarks/>
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three label variants (label, master label, plural label) are separate strings. None is
    ''' computed from another, so a change to one must be applied to the others by the caller if
    ''' they should match.
    ''' </summary>
    Private masterLabelField As String
    
    Private namespacePrefixField As String
    
    Private newUrlField As String
    
    ''' <summary>
    ''' Another nested QueryResult. It is serialized as a single element whose contents depend on
    ''' the QueryResult type, not on this class.
    ''' </summary>
    Private ownerChangeOptionsField As ValreRex.SF.QueryResult
    
    Private particlesField As ValreRex.SF.QueryResult
    
    Private pluralLabelField As String
    
    ''' <summary>
    ''' Reference to the Publisher class defined later in this file. On deserialization a nested
    ''' Publisher element becomes a full Publisher instance here, independent of publisherIdField.
    ''' </summary>
    Private publisherField As ValreRex.SF.Publisher
    
    Private publisherIdField As String
    
    Private qualifiedApiNameField As String
    
    ''' <summary>
    ''' Array of RecordTypeInfo items, also defined later in this file. Unlike the QueryResult
    ''' fields, this is a plain array, so its length is exactly the number of item elements read.
    ''' </summary>
    Private recordTypesSupportedField() As ValreRex.SF.RecordTypeInfo
    
    Private relationshipDomainsField As ValreRex.SF.QueryResult
    
    ''' <summary>
    ''' Expanded access record for the running user, paired with runningUserEntityAccessIdField. The
    ''' two are stored and serialized independently.
    ''' </summary>
    Private runningUserEntityAccessField As ValreRex.SF.UserEntityAccess
    
    Private runningUserEntityAccessIdField As String
    
    Private searchLayoutsField As ValreRex.SF.QueryResult
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChildRelationships() As ValreRex.SF.QueryResult
        Get
            ' Returns the stored reference itself, so changes a caller makes to the returned
            ' QueryResult are visible through this EntityDefinition as well.
            Return Me.childRelationshipsField
        End Get
        Set
            ' Accepts Nothing. Because the attribute sets IsNullable:=true, a Nothing value is
            ' written as an empty element marked xsi:nil="true" rather than being left out.
            Me.childRelationshipsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataSteward() As ValreRex.SF.Name
        Get
            ' Same reference semantics as ChildRelationships: the Name instance is shared, not
            ' duplicated.
            Return Me.dataStewardField
        End Get
        Set
            Me.dataStewardField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataStewardId() As String
        Get
            Return Me.dataStewardIdField
        End Get
        Set
            ' Any string, including an empty one, is stored as given. Only Nothing produces the
            ' xsi:nil form.
            Me.dataStewardIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultCompactLayoutId() As String
        Get
            Return Me.defaultCompactLayoutIdField
        End Get
        Set
            Me.defaultCompactLayoutIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DetailUrl() As String
        Get
            Return Me.detailUrlField
        End Get
        Set
            Me.detailUrlField = value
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
    Public Property DurableId() As String
        Get
            Return Me.durableIdField
        End Get
        Set
            Me.durableIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EditDefinitionUrl() As String
        Get
            Return Me.editDefinitionUrlField
        End Get
        Set
            Me.editDefinitionUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EditUrl() As String
        Get
            Return Me.editUrlField
        End Get
        Set
            Me.editUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalSharingModel() As String
        Get
            Return Me.externalSharingModelField
        End Get
        Set
            Me.externalSharingModelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Fields() As ValreRex.SF.QueryResult
        Get
            ' Returns the nested QueryResult exactly as assigned or as read from XML. It may be
            ' Nothing if the element was absent or nil.
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasSubtypes() As System.Nullable(Of Boolean)
        Get
            ' A Nothing result can mean two things: the element was absent (HasSubtypesSpecified
            ' is False) or it was present with xsi:nil (HasSubtypesSpecified is True). Check the
            ' flag to tell them apart.
            Return Me.hasSubtypesField
        End Get
        Set
            ' Assigning a value here does not touch HasSubtypesSpecified. To send HasSubtypes =
            ' False, set HasSubtypesSpecified = True as well, or no element is written.
            Me.hasSubtypesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasSubtypesSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself, but XmlSerializer still recognizes
            ' the ...Specified naming convention. It reads this flag before writing HasSubtypes
            ' and sets it to True when that element is found during deserialization.
            Return Me.hasSubtypesFieldSpecified
        End Get
        Set
            ' Setting True with HasSubtypes = Nothing writes an xsi:nil element. Setting False
            ' suppresses the element whatever value HasSubtypes holds.
            Me.hasSubtypesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HelpSettingPageName() As String
        Get
            Return Me.helpSettingPageNameField
        End Get
        Set
            Me.helpSettingPageNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HelpSettingPageUrl() As String
        Get
            Return Me.helpSettingPageUrlField
        End Get
        Set
            Me.helpSettingPageUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InternalSharingModel() As String
        Get
            Return Me.internalSharingModelField
        End Get
        Set
            Me.internalSharingModelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsApexTriggerable() As System.Nullable(Of Boolean)
        Get
            ' Follows the same tri-state rule as HasSubtypes. For example, after reading XML that
            ' lacks this element, the result is Nothing and IsApexTriggerableSpecified is False.
            Return Me.isApexTriggerableField
        End Get
        Set
            ' Callers must pair this setter with IsApexTriggerableSpecified = True for the value
            ' to reach the XML.
            Me.isApexTriggerableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsApexTriggerableSpecified() As Boolean
        Get
            Return Me.isApexTriggerableFieldSpecified
        End Get
        Set
            ' Controls whether the IsApexTriggerable element is emitted on serialization.
            Me.isApexTriggerableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAutoActivityCaptureEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isAutoActivityCaptureEnabledField
        End Get
        Set
            ' Stores the value only. The matching Specified flag below must be set separately.
            Me.isAutoActivityCaptureEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAutoActivityCaptureEnabledSpecified() As Boolean
        Get
            Return Me.isAutoActivityCaptureEnabledFieldSpecified
        End Get
        Set
            Me.isAutoActivityCaptureEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCompactLayoutable() As System.Nullable(Of Boolean)
        Get
            Return Me.isCompactLayoutableField
        End Get
        Set
            Me.isCompactLayoutableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCompactLayoutableSpecified() As Boolean
        Get
            Return Me.isCompactLayoutableFieldSpecified
        End Get
        Set
            Me.isCompactLayoutableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCustomSetting() As System.Nullable(Of Boolean)
        Get
            ' For example, IsCustomSetting = True with IsCustomSettingSpecified = True writes an
            ' element containing true. The same value with the flag False writes nothing.
            Return Me.isCustomSettingField
        End Get
        Set
            Me.isCustomSettingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCustomSettingSpecified() As Boolean
        Get
            Return Me.isCustomSettingFieldSpecified
        End Get
        Set
            ' Set automatically to True during deserialization when the element is present, even
            ' when it is nil.
            Me.isCustomSettingFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCustomizable() As System.Nullable(Of Boolean)
        Get
            Return Me.isCustomizableField
        End Get
        Set
            Me.isCustomizableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCustomizableSpecified() As Boolean
        Get
            Return Me.isCustomizableFieldSpecified
        End Get
        Set
            Me.isCustomizableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeprecatedAndHidden() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeprecatedAndHiddenField
        End Get
        Set
            Me.isDeprecatedAndHiddenField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeprecatedAndHiddenSpecified() As Boolean
        Get
            Return Me.isDeprecatedAndHiddenFieldSpecified
        End Get
        Set
            Me.isDeprecatedAndHiddenFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsEverCreatable() As System.Nullable(Of Boolean)
        Get
            ' Each IsEver... property is an independent tri-state. This class never infers one
            ' from another.
            Return Me.isEverCreatableField
        End Get
        Set
            Me.isEverCreatableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEverCreatableSpecified() As Boolean
        Get
            Return Me.isEverCreatableFieldSpecified
        End Get
        Set
            Me.isEverCreatableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsEverDeletable() As System.Nullable(Of Boolean)
        Get
            Return Me.isEverDeletableField
        End Get
        Set
            Me.isEverDeletableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEverDeletableSpecified() As Boolean
        Get
            Return Me.isEverDeletableFieldSpecified
        End Get
        Set
            Me.isEverDeletableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsEverUpdatable() As System.Nullable(Of Boolean)
        Get
            Return Me.isEverUpdatableField
        End Get
        Set
            Me.isEverUpdatableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEverUpdatableSpecified() As Boolean
        Get
            Return Me.isEverUpdatableFieldSpecified
        End Get
        Set
            Me.isEverUpdatableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsFeedEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isFeedEnabledField
        End Get
        Set
            Me.isFeedEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsFeedEnabledSpecified() As Boolean
        Get
            Return Me.isFeedEnabledFieldSpecified
        End Get
        Set
            Me.isFeedEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsIdEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isIdEnabledField
        End Get
        Set
            Me.isIdEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsIdEnabledSpecified() As Boolean
        Get
            Return Me.isIdEnabledFieldSpecified
        End Get
        Set
            Me.isIdEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsLayoutable() As System.Nullable(Of Boolean)
        Get
            Return Me.isLayoutableField
        End Get
        Set
            Me.isLayoutableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsLayoutableSpecified() As Boolean
        Get
            Return Me.isLayoutableFieldSpecified
        End Get
        Set
            Me.isLayoutableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsMruEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isMruEnabledField
        End Get
        Set
            Me.isMruEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsMruEnabledSpecified() As Boolean
        Get
            Return Me.isMruEnabledFieldSpecified
        End Get
        Set
            Me.isMruEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsProcessEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isProcessEnabledField
        End Get
        Set
            Me.isProcessEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsProcessEnabledSpecified() As Boolean
        Get
            Return Me.isProcessEnabledFieldSpecified
        End Get
        Set
            Me.isProcessEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsQueryable() As System.Nullable(Of Boolean)
        Get
            ' Behaves like the other tri-state flags: Nothing plus a False Specified flag means
            ' the element was absent.
            Return Me.isQueryableField
        End Get
        Set
            Me.isQueryableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsQueryableSpecified() As Boolean
        Get
            Return Me.isQueryableFieldSpecified
        End Get
        Set
            ' Must be True for IsQueryable to be serialized, including when IsQueryable holds
            ' False.
            Me.isQueryableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReplicateable() As System.Nullable(Of Boolean)
        Get
            Return Me.isReplicateableField
        End Get
        Set
            Me.isReplicateableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReplicateableSpecified() As Boolean
        Get
            Return Me.isReplicateableFieldSpecified
        End Get
        Set
            Me.isReplicateableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRetrieveable() As System.Nullable(Of Boolean)
        Get
            Return Me.isRetrieveableField
        End Get
        Set
            Me.isRetrieveableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRetrieveableSpecified() As Boolean
        Get
            Return Me.isRetrieveableFieldSpecified
        End Get
        Set
            Me.isRetrieveableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsSearchLayoutable() As System.Nullable(Of Boolean)
        Get
            Return Me.isSearchLayoutableField
        End Get
        Set
            Me.isSearchLayoutableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsSearchLayoutableSpecified() As Boolean
        Get
            Return Me.isSearchLayoutableFieldSpecified
        End Get
        Set
            Me.isSearchLayoutableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsSearchable() As System.Nullable(Of Boolean)
        Get
            Return Me.isSearchableField
        End Get
        Set
            Me.isSearchableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsSearchableSpecified() As Boolean
        Get
            Return Me.isSearchableFieldSpecified
        End Get
        Set
            Me.isSearchableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsSubtype() As System.Nullable(Of Boolean)
        Get
            ' Independent of HasSubtypes. The class does not require the two flags to agree.
            Return Me.isSubtypeField
        End Get
        Set
            Me.isSubtypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsSubtypeSpecified() As Boolean
        Get
            Return Me.isSubtypeFieldSpecified
        End Get
        Set
            Me.isSubtypeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsTriggerable() As System.Nullable(Of Boolean)
        Get
            Return Me.isTriggerableField
        End Get
        Set
            Me.isTriggerableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsTriggerableSpecified() As Boolean
        Get
            Return Me.isTriggerableFieldSpecified
        End Get
        Set
            Me.isTriggerableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsWorkflowEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isWorkflowEnabledField
        End Get
        Set
            ' This is the last Boolean tri-state in the class. As with the others, the setter
            ' leaves IsWorkflowEnabledSpecified unchanged.
            Me.isWorkflowEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsWorkflowEnabledSpecified() As Boolean
        Get
            Return Me.isWorkflowEnabledFieldSpecified
        End Get
        Set
            Me.isWorkflowEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property KeyPrefix() As String
        Get
            ' Stored and returned unchanged, with no trimming or case conversion.
            Return Me.keyPrefixField
        End Get
        Set
            Me.keyPrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As ValreRex.SF.User
        Get
            ' Returns the shared User instance. LastModifiedById is not consulted or updated.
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
            ' Updating the key leaves LastModifiedBy as it was, so the two can point at different
            ' records.
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            ' Nothing means either that the element was absent or that it was nil.
            ' LastModifiedDateSpecified distinguishes the two cases.
            Return Me.lastModifiedDateField
        End Get
        Set
            ' The Date value is kept as given. Its Kind (local, UTC or unspecified) affects how
            ' XmlSerializer formats the offset when writing.
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            ' Gate for writing LastModifiedDate. It is False on a new instance, so a date set
            ' without this flag is silently dropped from the output.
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
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewUrl() As String
        Get
            Return Me.newUrlField
        End Get
        Set
            Me.newUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerChangeOptions() As ValreRex.SF.QueryResult
        Get
            Return Me.ownerChangeOptionsField
        End Get
        Set
            Me.ownerChangeOptionsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Particles() As ValreRex.SF.QueryResult
        Get
            Return Me.particlesField
        End Get
        Set
            Me.particlesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PluralLabel() As String
        Get
            Return Me.pluralLabelField
        End Get
        Set
            Me.pluralLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Publisher() As ValreRex.SF.Publisher
        Get
            ' Returns the nested Publisher object. PublisherId is a separate string and is not
            ' derived from Publisher's own fields.
            Return Me.publisherField
        End Get
        Set
            Me.publisherField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PublisherId() As String
        Get
            Return Me.publisherIdField
        End Get
        Set
            ' The key is stored independently of the Publisher property above.
            Me.publisherIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QualifiedApiName() As String
        Get
            Return Me.qualifiedApiNameField
        End Get
        Set
            Me.qualifiedApiNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
    <System.Xml.Serialization.XmlArrayItemAttribute("recordTypeInfos", [Namespace]:="urn:enterprise.soap.sforce.com", IsNullable:=false)>  _
    Public Property RecordTypesSupported() As ValreRex.SF.RecordTypeInfo()
        Get
            ' May return Nothing (element absent or nil) or an empty array (wrapper element
            ' present with no items). The two cases are distinct.
            Return Me.recordTypesSupportedField
        End Get
        Set
            ' The array reference is stored as is, so later changes to the caller's array show
            ' through this property. Items are written as recordTypeInfos elements in
            ' urn:enterprise.soap.sforce.com, which differs from the namespace on this class.
            Me.recordTypesSupportedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipDomains() As ValreRex.SF.QueryResult
        Get
            Return Me.relationshipDomainsField
        End Get
        Set
            Me.relationshipDomainsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RunningUserEntityAccess() As ValreRex.SF.UserEntityAccess
        Get
            ' The shared UserEntityAccess instance is returned without any check against
            ' RunningUserEntityAccessId.
            Return Me.runningUserEntityAccessField
        End Get
        Set
            Me.runningUserEntityAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RunningUserEntityAccessId() As String
        Get
            Return Me.runningUserEntityAccessIdField
        End Get
        Set
            Me.runningUserEntityAccessIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SearchLayouts() As ValreRex.SF.QueryResult
        Get
            ' This is the final nested QueryResult. It is Nothing unless it was assigned or
            ' present in the received XML.
            Return Me.searchLayoutsField
        End Get
        Set
            Me.searchLayoutsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Publisher
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Publisher shares the same XML type namespace as EntityDefinition and the same serialization
    ''' rules: reference and string fields use xsi:nil for Nothing.
    ''' </summary>
    Private durableIdField As String
    
    ''' <summary>
    ''' Nested results for what this publisher has installed. They are held as QueryResult objects
    ''' and not linked back to any EntityDefinition instance.
    ''' </summary>
    Private installedEntityDefinitionsField As ValreRex.SF.QueryResult
    
    Private installedFieldDefinitionsField As ValreRex.SF.QueryResult
    
    ''' <summary>
    ''' Tri-state flag with its own Specified companion below, following the same pattern as the
    ''' EntityDefinition Boolean flags.
    ''' </summary>
    Private isSalesforceField As System.Nullable(Of Boolean)
    
    '''<remarks/>
    Private isSalesforceFieldSpecified As Boolean
    
    ''' <summary>
    ''' Version numbers are Nullable(Of Integer). For example, MajorVersion = 3 with
    ''' MajorVersionSpecified = True writes an element containing 3, while Nothing with the flag
    ''' True writes xsi:nil.
    ''' </summary>
    Private majorVersionField As System.Nullable(Of Integer)
    
    '''<remarks/>
    Private majorVersionFieldSpecified As Boolean
    
    ''' <summary>
    ''' Independent of majorVersionField. No ordering or range between the two numbers is checked.
    ''' </summary>
    Private minorVersionField As System.Nullable(Of Integer)
    
    '''<remarks/>
    Private minorVersionFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Separate from EntityDefinition.NamespacePrefix. The two are never compared or synchronized
    ''' in this file.
    ''' </summary>
    Private namespacePrefixField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DurableId() As String
        Get
            Return Me.durableIdField
        End Get
        Set
            Me.durableIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InstalledEntityDefinitions() As ValreRex.SF.QueryResult
        Get
            ' Returns the stored QueryResult reference unchanged.
            Return Me.installedEntityDefinitionsField
        End Get
        Set
            Me.installedEntityDefinitionsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InstalledFieldDefinitions() As ValreRex.SF.QueryResult
        Get
            Return Me.installedFieldDefinitionsField
        End Get
        Set
            Me.installedFieldDefinitionsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsSalesforce() As System.Nullable(Of Boolean)
        Get
            ' Nothing here may mean the element was absent. IsSalesforceSpecified tells the cases
            ' apart.
            Return Me.isSalesforceField
        End Get
        Set
            Me.isSalesforceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsSalesforceSpecified() As Boolean
        Get
            Return Me.isSalesforceFieldSpecified
        End Get
        Set
            ' Must be True for IsSalesforce to be serialized, whether its value is True, False or
            ' Nothing.
            Me.isSalesforceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MajorVersion() As System.Nullable(Of Integer)
        Get
            ' Returns whatever was assigned or read. No default version is substituted when the
            ' value is Nothing.
            Return Me.majorVersionField
        End Get
        Set
            Me.majorVersionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MajorVersionSpecified() As Boolean
        Get
            ' Set to True by XmlSerializer when the element is read. Callers writing XML must set
            ' it themselves.
            Return Me.majorVersionFieldSpecified
        End Get
        Set
            Me.majorVersionFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MinorVersion() As System.Nullable(Of Integer)
        Get
            ' Same tri-state behavior as MajorVersion, controlled by MinorVersionSpecified.
            Return Me.minorVersionField
        End Get
        Set
            Me.minorVersionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MinorVersionSpecified() As Boolean
        Get
            Return Me.minorVersionFieldSpecified
        End Get
        Set
            Me.minorVersionFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Stored without validation. With IsNullable:=true, Nothing becomes an xsi:nil
            ' element.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Public Class RecordTypeInfo
    
    ''' <summary>
    ''' RecordTypeInfo uses plain Boolean fields without Specified companions. They are always
    ''' written, and when an element is absent on read the field stays False, so absent and False
    ''' cannot be told apart.
    ''' </summary>
    Private activeField As Boolean
    
    Private availableField As Boolean
    
    ''' <summary>
    ''' Nothing in this class prevents more than one RecordTypeInfo in an array from having this
    ''' flag set.
    ''' </summary>
    Private defaultRecordTypeMappingField As Boolean
    
    Private masterField As Boolean
    
    ''' <summary>
    ''' Unlike recordTypeId, the name property has no IsNullable attribute, so XmlSerializer omits
    ''' the element entirely when the value is Nothing.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Key of the record type. Its property below writes Nothing as an xsi:nil element.
    ''' </summary>
    Private recordTypeIdField As String
    
    '''<remarks/>
    Public Property active() As Boolean
        Get
            ' Element names follow the lowercase property names (active, available, and so on),
            ' and RecordTypeInfo's XML type namespace is urn:enterprise.soap.sforce.com rather
            ' than the sobject namespace.
            Return Me.activeField
        End Get
        Set
            Me.activeField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property available() As Boolean
        Get
            Return Me.availableField
        End Get
        Set
            Me.availableField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property defaultRecordTypeMapping() As Boolean
        Get
            Return Me.defaultRecordTypeMappingField
        End Get
        Set
            Me.defaultRecordTypeMappingField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property master() As Boolean
        Get
            Return Me.masterField
        End Get
        Set
            Me.masterField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property name() As String
        Get
            ' Returns Nothing when the element was missing from the input, because absent
            ' reference elements leave the field at its default.
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property recordTypeId() As String
        Get
            ' Nothing can arise from an absent element or from an explicit xsi:nil one, and this
            ' class keeps no flag to distinguish them.
            Return Me.recordTypeIdField
        End Get
        Set
            Me.recordTypeIdField = value
        End Set
    End Property
End Class
