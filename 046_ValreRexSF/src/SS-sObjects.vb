' Defines serializable data classes for records exchanged under the
' urn:sobject.enterprise.soap.sforce.com namespace. Each class derives from sObject and keeps one
' private backing field per public property. XmlSerializer reads and writes them only through
' those properties: each property becomes an XML element of the same name, and a Nothing value is
' written as an element marked xsi:nil rather than left out. Each nullable value property (dates,
' flags, numbers) is paired with an XmlIgnore'd Specified Boolean, which the serializer checks
' before writing and sets to True when it reads that element, so callers must set value and flag
' together. With Option Strict Off, assignments to these properties may narrow implicitly and fail
' only at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Xml.Serialization


''' <summary>
''' Serializable lets runtime serialization copy every private field, the Specified flags included.
''' DebuggerStepThrough makes the debugger step over all the accessors below. XmlType binds the type
''' to the given namespace, so a changed namespace string would stop incoming elements from matching
''' these properties. The class adds only stored properties on top of sObject, with no logic of its
''' own.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OrgLifecycleNotification
    Inherits sObject
    
    ''' <summary>
    ''' Holds a nested User record. It is kept apart from createdByIdField, so setting one leaves
    ''' the other unchanged, and both are written to the XML when both hold values.
    ''' </summary>
    Private createdByField As User
    
    ''' <summary>
    ''' Stored exactly as given. No format, length or existence check happens here, and an empty
    ''' string is written as an empty element, not as nil.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nothing means no value. Whether the element is written at all depends on
    ''' createdDateFieldSpecified, not on whether this holds Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False, so a newly built object leaves CreatedDate out of the XML until this is
    ''' set to True. XmlSerializer sets it to True itself when it reads a CreatedDate element.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain text with no parsing; the serializer writes it back unchanged.
    ''' </summary>
    Private lifecycleRequestIdField As String
    
    Private lifecycleRequestTypeField As String
    
    Private orgIdField As String
    
    ''' <summary>
    ''' Kept as a String, so it is never parsed or compared as a number in this class.
    ''' </summary>
    Private replayIdField As String
    
    Private statusField As String
    
    ''' <summary>
    ''' Separate from statusField. Nothing keeps the two consistent, so a caller can set one without
    ''' the other.
    ''' </summary>
    Private statusCodeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            ' Getters return the backing field directly, with no lazy loading or defaulting, so an
            ' unset reference reads as Nothing.
            Return Me.createdByField
        End Get
        Set
            ' Stores the value as given. Because of IsNullable:=true, Nothing here is serialized
            ' as <CreatedBy xsi:nil="true"/> instead of being omitted.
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
            ' Setting the Id does not fill or clear CreatedBy. Callers that change one must update
            ' the other themselves if they need both to agree.
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            ' A Nothing result has two possible meanings after a read. An xsi:nil element yields
            ' Nothing with CreatedDateSpecified True, while a missing element yields Nothing with
            ' the flag False.
            Return Me.createdDateField
        End Get
        Set
            ' Assigning a date leaves CreatedDateSpecified untouched. A value set alone is
            ' therefore still dropped on serialization until the flag is also set to True.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML. Its only visible effect is whether the
            ' CreatedDate element is written.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Setting True while CreatedDate is Nothing produces an xsi:nil element. Setting False
            ' suppresses the element whatever date is stored.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LifecycleRequestId() As String
        Get
            Return Me.lifecycleRequestIdField
        End Get
        Set
            Me.lifecycleRequestIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LifecycleRequestType() As String
        Get
            Return Me.lifecycleRequestTypeField
        End Get
        Set
            Me.lifecycleRequestTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OrgId() As String
        Get
            Return Me.orgIdField
        End Get
        Set
            Me.orgIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplayId() As String
        Get
            Return Me.replayIdField
        End Get
        Set
            ' No check is made here; any string, including Nothing, is accepted and later written
            ' as text or as nil.
            Me.replayIdField = value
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
    Public Property StatusCode() As String
        Get
            Return Me.statusCodeField
        End Get
        Set
            Me.statusCodeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OpportunityTeamMember
    Inherits sObject
    
    ''' <summary>
    ''' Follows the same pattern as the class above. Nested records (CreatedBy, LastModifiedBy,
    ''' Opportunity, User) and their Id strings are independent pairs that the caller must keep in
    ''' step.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text with no check against any list of codes.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Holds three states. With isDeletedFieldSpecified True, Nothing, True and False serialize as
    ''' xsi:nil, "true" and "false"; with the flag False, none of them is written.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Separate from createdByField even when both refer to the same user. Each is serialized as
    ''' its own element.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Like the other Date? members, this needs lastModifiedDateFieldSpecified set to True before
    ''' it appears in the output.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' The Opportunity type is used as a nested element here. Only its reference is stored, and
    ''' opportunityIdField is not derived from it.
    ''' </summary>
    Private opportunityField As Opportunity
    
    ''' <summary>
    ''' An unchecked string. Any value, including one no server accepts, passes through the setter
    ''' unchanged.
    ''' </summary>
    Private opportunityAccessLevelField As String
    
    Private opportunityIdField As String
    
    ''' <summary>
    ''' Stored as plain text, not parsed as a Uri, so malformed values are kept as they are.
    ''' </summary>
    Private photoUrlField As String
    
    ''' <summary>
    ''' Paired with systemModstampFieldSpecified in the same way as the other dates. It is a
    ''' writable field like any other here.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private teamMemberRoleField As String
    
    Private titleField As String
    
    ''' <summary>
    ''' The property for this field is named User and is also typed User. In the XML it appears as a
    ''' &lt;User&gt; element.
    ''' </summary>
    Private userField As User
    
    Private userIdField As String
    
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
            ' Returns the stored Date? unchanged. Its time-zone handling follows XmlSerializer's
            ' xs:dateTime conversion, not anything in this class.
            Return Me.createdDateField
        End Get
        Set
            ' Setting the value alone does not mark it for output; see CreatedDateSpecified.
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
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            ' Callers should check IsDeletedSpecified as well as this value to tell an absent
            ' element from a nil one after a read.
            Return Me.isDeletedField
        End Get
        Set
            ' Writing False here with IsDeletedSpecified False sends nothing. The flag, not the
            ' value, decides whether the element is written.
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
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            ' Returns whatever nested record was last set or read, with no fallback to
            ' LastModifiedById.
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Name has no length or content check; Nothing is written as <Name xsi:nil="true"/>.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity() As Opportunity
        Get
            Return Me.opportunityField
        End Get
        Set
            ' Replacing the nested Opportunity leaves OpportunityId as it was. Both elements are
            ' then written with possibly different targets.
            Me.opportunityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityAccessLevel() As String
        Get
            Return Me.opportunityAccessLevelField
        End Get
        Set
            Me.opportunityAccessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityId() As String
        Get
            Return Me.opportunityIdField
        End Get
        Set
            Me.opportunityIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PhotoUrl() As String
        Get
            Return Me.photoUrlField
        End Get
        Set
            Me.photoUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            ' Like the other Date? getters, a Nothing result needs SystemModstampSpecified to tell
            ' absent from nil.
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
            ' Toggling this is the only way to include or drop SystemModstamp from the XML without
            ' changing the stored date.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamMemberRole() As String
        Get
            Return Me.teamMemberRoleField
        End Get
        Set
            Me.teamMemberRoleField = value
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
    Public Property User() As User
        Get
            ' Inside this class the name User can also refer to this property. References to the
            ' User type within the class body may need qualifying.
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            ' Stored independently of User. Mismatched values are not detected here.
            Me.userIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OpportunityTag
    Inherits sObject
    
    ''' <summary>
    ''' Same stored-property pattern as the classes above. This class has a CreatedDate but no
    ''' CreatedBy or LastModified members.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Value and isDeletedFieldSpecified must both be set for the flag to appear in the output.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed Opportunity although named item. The XML element is &lt;Item&gt;, and the matching Id
    ''' lives separately in itemIdField.
    ''' </summary>
    Private itemField As Opportunity
    
    ''' <summary>
    ''' Not derived from itemField. Both can be set, and both are written.
    ''' </summary>
    Private itemIdField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Needs systemModstampFieldSpecified True before it is written.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested TagDefinition reference. Its Id is kept separately in tagDefinitionIdField with no
    ''' link between the two.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    ''' <summary>
    ''' Free text with no check against any fixed set of values.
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
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Opportunity
        Get
            ' Returns the nested record as stored. After a read it is Nothing unless the XML held
            ' an <Item> element with content.
            Return Me.itemField
        End Get
        Set
            ' Replacing the nested record does not update ItemId.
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
            ' Stores the reference without checking it against TagDefinitionId.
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
    Public Property Type() As String
        Get
            ' The element name is <Type> because no ElementName is given. Renaming the property
            ' would change the XML element and break matching on read.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OpportunityStage
    Inherits sObject
    
    ''' <summary>
    ''' Holds a stage record's values. Every flag and number here is a nullable value paired with
    ''' its own Specified Boolean, so the eight value members below each need two assignments to be
    ''' sent.
    ''' </summary>
    Private apiNameField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Double, so any value, including negatives, values above 100 or NaN, is stored without
    ''' range checking. XmlSerializer writes NaN as "NaN".
    ''' </summary>
    Private defaultProbabilityField As System.Nullable(Of Double)
    
    Private defaultProbabilityFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private forecastCategoryField As String
    
    ''' <summary>
    ''' Kept apart from forecastCategoryField; nothing here derives one from the other.
    ''' </summary>
    Private forecastCategoryNameField As String
    
    ''' <summary>
    ''' Tri-state like the other Boolean? members. It is written only when isActiveFieldSpecified is
    ''' True.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    ''' <summary>
    ''' Independent of isWonField. The class does not stop a combination such as IsWon True with
    ''' IsClosed False.
    ''' </summary>
    Private isClosedField As System.Nullable(Of Boolean)
    
    Private isClosedFieldSpecified As Boolean
    
    Private isWonField As System.Nullable(Of Boolean)
    
    Private isWonFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    ''' <summary>
    ''' An Integer? with no range check. For example, SortOrder = 3 with SortOrderSpecified False
    ''' writes nothing, with the flag True writes &lt;SortOrder&gt;3&lt;/SortOrder&gt;, and with the
    ''' value Nothing and the flag True writes an xsi:nil element.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Stays False until set, so a stage built in code sends no SortOrder even when one was
    ''' assigned.
    ''' </summary>
    Private sortOrderFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiName() As String
        Get
            Return Me.apiNameField
        End Get
        Set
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
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultProbability() As System.Nullable(Of Double)
        Get
            ' A Nothing result may mean no element or an xsi:nil element; check
            ' DefaultProbabilitySpecified to tell them apart.
            Return Me.defaultProbabilityField
        End Get
        Set
            ' Accepts any Double? unchanged, such as 0.5 or 150, with no scaling or clamping.
            Me.defaultProbabilityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DefaultProbabilitySpecified() As Boolean
        Get
            Return Me.defaultProbabilityFieldSpecified
        End Get
        Set
            ' Must be True for DefaultProbability to be written at all.
            Me.defaultProbabilityFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ForecastCategory() As String
        Get
            Return Me.forecastCategoryField
        End Get
        Set
            Me.forecastCategoryField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ForecastCategoryName() As String
        Get
            Return Me.forecastCategoryNameField
        End Get
        Set
            Me.forecastCategoryNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsClosed() As System.Nullable(Of Boolean)
        Get
            ' Read together with IsClosedSpecified, as with the other flag pairs.
            Return Me.isClosedField
        End Get
        Set
            Me.isClosedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClosedSpecified() As Boolean
        Get
            Return Me.isClosedFieldSpecified
        End Get
        Set
            Me.isClosedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsWon() As System.Nullable(Of Boolean)
        Get
            Return Me.isWonField
        End Get
        Set
            ' Does not change IsClosed or any other member.
            Me.isWonField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsWonSpecified() As Boolean
        Get
            Return Me.isWonFieldSpecified
        End Get
        Set
            Me.isWonFieldSpecified = value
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
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            ' Returns the stored number as is. Ordering of stages by this value, if any, happens
            ' outside this class.
            Return Me.sortOrderField
        End Get
        Set
            ' A negative or duplicate SortOrder is stored without complaint.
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
            ' Set True after assigning SortOrder so the value is serialized.
            Me.sortOrderFieldSpecified = value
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
            ' Clearing this drops SystemModstamp from the output but keeps the stored date.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OpportunityShare
    Inherits sObject
    
    ''' <summary>
    ''' This class has no CreatedBy, CreatedDate or SystemModstamp members. Its only date is
    ''' LastModifiedDate, which follows the same value plus Specified rule as the other dates.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' False by default, so IsDeleted is omitted unless this is set or a read found the element.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private opportunityField As Opportunity
    
    ''' <summary>
    ''' An unchecked string. Any access level text passes through the setter unchanged.
    ''' </summary>
    Private opportunityAccessLevelField As String
    
    Private opportunityIdField As String
    
    ''' <summary>
    ''' Plain text with no check against any fixed set of values.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed Name, unlike the User-typed references elsewhere in this file. No check ties it to
    ''' userOrGroupIdField.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' As elsewhere, a value stored without IsDeletedSpecified True is not serialized.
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
            Me.isDeletedFieldSpecified = value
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
    Public Property Opportunity() As Opportunity
        Get
            Return Me.opportunityField
        End Get
        Set
            ' Replacing the nested Opportunity leaves OpportunityId unchanged.
            Me.opportunityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityAccessLevel() As String
        Get
            Return Me.opportunityAccessLevelField
        End Get
        Set
            Me.opportunityAccessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityId() As String
        Get
            Return Me.opportunityIdField
        End Get
        Set
            Me.opportunityIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            ' Returns the Name-typed reference as stored, Nothing if no <UserOrGroup> element was
            ' read.
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            ' Accepts any string. A Nothing value is written as an xsi:nil element.
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OpportunityPartner
    Inherits sObject
    
    ''' <summary>
    ''' Nested Account reference paired with accountToIdField. The two are stored separately, and
    ''' neither setter updates the other.
    ''' </summary>
    Private accountToField As Account
    
    Private accountToIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Tri-state flag written only when isPrimaryFieldSpecified is True. Nothing in this class
    ''' stops several records from holding True.
    ''' </summary>
    Private isPrimaryField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Defaults to False, so IsPrimary is left out of newly built objects until this is set.
    ''' </summary>
    Private isPrimaryFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private opportunityField As Opportunity
    
    Private opportunityIdField As String
    
    ''' <summary>
    ''' Stored as a bare string with no nested object beside it. Unlike the other Id fields here, it
    ''' has no reference member to fall out of step with.
    ''' </summary>
    Private reversePartnerIdField As String
    
    ''' <summary>
    ''' Free text. No check limits it to any fixed set of role values.
    ''' </summary>
    Private roleField As String
    
    ''' <summary>
    ''' Written only when systemModstampFieldSpecified is True, like the other dates in this class.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountTo() As Account
        Get
            Return Me.accountToField
        End Get
        Set
            ' Setting AccountTo does not change AccountToId.
            Me.accountToField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountToId() As String
        Get
            Return Me.accountToIdField
        End Get
        Set
            Me.accountToIdField = value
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
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPrimary() As System.Nullable(Of Boolean)
        Get
            Return Me.isPrimaryField
        End Get
        Set
            ' Assigning True or False is not enough to send it; IsPrimarySpecified must also be
            ' True.
            Me.isPrimaryField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrimarySpecified() As Boolean
        Get
            Return Me.isPrimaryFieldSpecified
        End Get
        Set
            Me.isPrimaryFieldSpecified = value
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
    Public Property Opportunity() As Opportunity
        Get
            Return Me.opportunityField
        End Get
        Set
            Me.opportunityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityId() As String
        Get
            Return Me.opportunityIdField
        End Get
        Set
            Me.opportunityIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReversePartnerId() As String
        Get
            Return Me.reversePartnerIdField
        End Get
        Set
            ' Stored as given, with no link to any other member.
            Me.reversePartnerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Role() As String
        Get
            Return Me.roleField
        End Get
        Set
            Me.roleField = value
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
            ' The last value flag in the file. Setting it True while SystemModstamp is Nothing
            ' writes <SystemModstamp xsi:nil="true"/>.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class
