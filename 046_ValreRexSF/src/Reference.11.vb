' Defines three data classes for XML serialization, each inheriting sObject and typed in the
' urn:sobject.enterprise.soap.sforce.com namespace, so XmlSerializer can read and write them as
' SOAP payloads. Each class is a set of private backing fields behind plain Get/Set properties,
' with no logic beyond storing and returning values. Nullable value-type members come in pairs: a
' value property and a Boolean *Specified property. XmlSerializer consults the *Specified property
' to decide whether the element is written at all, and sets it on read when the element is
' present. Related records appear twice, as an Id string and as an object reference, and nothing
' here keeps the two in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlType qualifies this type's elements with the given namespace. DesignerCategory("code") opens
''' the file in code view rather than a designer, and DebuggerStepThrough makes the debugger step
''' over these accessors. Serializable also permits runtime serialization of the whole object graph,
''' including the referenced User objects.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserAppInfo
    Inherits sObject
    
    ''' <summary>
    ''' Holds the related record as an object, while createdByIdField holds only its Id string.
    ''' Assigning one never updates the other, so a caller that changes the creator must set both or
    ''' accept that they disagree.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that Nothing can stand for a nil element. Whether the element appears at all is
    ''' governed separately by createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts as False. A freshly built object therefore omits CreatedDate on serialization even
    ''' after CreatedDate is given a value, until CreatedDateSpecified is also set to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private formFactorField As String
    
    ''' <summary>
    ''' Nullable Boolean with three states: True, False and Nothing. Together with its Specified
    ''' flag, this separates a missing element from an explicit xsi:nil.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userField As User
    
    Private userIdField As String
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing reference serialize as an element carrying xsi:nil="true"
    ''' instead of being dropped. On read, a nil element comes back as Nothing.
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
            ' The setter only stores the value and leaves CreatedDateSpecified alone. For example,
            ' assigning a date with the flag still False yields XML with no CreatedDate element.
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag from being written as an element of its own. XmlSerializer still
    ''' finds it by the "CreatedDate" + "Specified" naming convention, so renaming either property
    ''' breaks the pairing.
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
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FormFactor() As String
        Get
            Return Me.formFactorField
        End Get
        Set
            Me.formFactorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With IsDeletedSpecified True, Nothing is written as a nil IsDeleted element. With the flag
    ''' False, the element is left out whatever value is held here.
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
    
    ''' <summary>
    ''' On deserialization XmlSerializer sets this to True when a LastModifiedDate element is read.
    ''' Code that copies objects should carry the flag along with the date.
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
    ''' No ElementName is given, so the XML element takes the property name, User. The property and
    ''' its type share that name, which is why the type name appears unqualified in the As clause.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reference member without a Specified partner. Its presence is controlled only by whether it
    ''' is Nothing, which is written as nil because of IsNullable.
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

''' <summary>
''' Follows the same field/property and Specified pattern as UserAppInfo. This class declares no
''' IsDeleted or FormFactor member; it carries access-level, owner and role strings instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserAccountTeamMember
    Inherits sObject
    
    ''' <summary>
    ''' Access levels are stored as plain strings. No setter checks them, so any text, empty or
    ''' Nothing, passes straight into the XML.
    ''' </summary>
    Private accountAccessLevelField As String
    
    Private caseAccessLevelField As String
    
    Private contactAccessLevelField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private opportunityAccessLevelField As String
    
    ''' <summary>
    ''' Only an Id is kept for the owner. Unlike CreatedBy/CreatedById, this class has no
    ''' object-typed companion for it.
    ''' </summary>
    Private ownerIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private teamMemberRoleField As String
    
    Private userField As User
    
    Private userIdField As String
    
    ''' <summary>
    ''' Nothing serializes as a nil AccountAccessLevel element, because reference-type members here
    ''' have no Specified flag to suppress them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountAccessLevel() As String
        Get
            Return Me.accountAccessLevelField
        End Get
        Set
            Me.accountAccessLevelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseAccessLevel() As String
        Get
            Return Me.caseAccessLevelField
        End Get
        Set
            Me.caseAccessLevelField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactAccessLevel() As String
        Get
            Return Me.contactAccessLevelField
        End Get
        Set
            Me.contactAccessLevelField = value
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
            ' Stores the date only. CreatedDateSpecified must be set to True for this value to
            ' reach the XML.
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False. On read, XmlSerializer turns it True only when a CreatedDate element was
    ''' present, nil or not.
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
    ''' Same unchecked string handling as the other access levels. The setters apply no ordering or
    ''' relationship among the four levels.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityAccessLevel() As String
        Get
            Return Me.opportunityAccessLevelField
        End Get
        Set
            Me.opportunityAccessLevelField = value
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
    ''' Pairs with SystemModstamp by name. If this is False, SystemModstamp is never written, even
    ''' when it holds a value.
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
    ''' Free-form string with no validation. Nothing becomes a nil element and an empty string
    ''' becomes an empty element, so the two stay distinguishable in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamMemberRole() As String
        Get
            Return Me.teamMemberRoleField
        End Get
        Set
            Me.teamMemberRoleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            ' Replacing the User object does not change UserId, which keeps whatever Id it held
            ' before.
            Me.userField = value
        End Set
    End Property
    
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
''' Carries an account, an event and a relation, each as an Id plus an object reference, along with
''' response details. The dated fields use the same Specified pairing as the two classes above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UndecidedEventRelation
    Inherits sObject
    
    ''' <summary>
    ''' Object counterpart of accountIdField. The two are independent, so either may be set while
    ''' the other is Nothing.
    ''' </summary>
    Private accountField As Account
    
    Private accountIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The type is written [Event] because Event is a Visual Basic keyword, and the brackets let it
    ''' be used as an identifier.
    ''' </summary>
    Private eventField As [Event]
    
    Private eventIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object counterpart of relationIdField, typed Name. As with the other pairs, no code here
    ''' derives one from the other.
    ''' </summary>
    Private relationField As Name
    
    Private relationIdField As String
    
    Private respondedDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Governs whether RespondedDate is emitted. It starts False, so a response date is omitted
    ''' until this is set to True.
    ''' </summary>
    Private respondedDateFieldSpecified As Boolean
    
    Private responseField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private typeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set
            Me.accountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountId() As String
        Get
            Return Me.accountIdField
        End Get
        Set
            Me.accountIdField = value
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
    ''' The brackets escape the keyword only in source. The XML element is named Event, taken from
    ''' the property name without brackets.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Event]() As [Event]
        Get
            Return Me.eventField
        End Get
        Set
            Me.eventField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventId() As String
        Get
            Return Me.eventIdField
        End Get
        Set
            Me.eventIdField = value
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
    Public Property Relation() As Name
        Get
            Return Me.relationField
        End Get
        Set
            Me.relationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationId() As String
        Get
            Return Me.relationIdField
        End Get
        Set
            Me.relationIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RespondedDate() As System.Nullable(Of Date)
        Get
            Return Me.respondedDateField
        End Get
        Set
            ' Setting a date here does not set RespondedDateSpecified. Both must be assigned for
            ' the date to be serialized.
            Me.respondedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RespondedDateSpecified() As Boolean
        Get
            Return Me.respondedDateFieldSpecified
        End Get
        Set
            Me.respondedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Response text is stored as given, with no check against RespondedDate. A Response can exist
    ''' without a date and the reverse.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Response() As String
        Get
            Return Me.responseField
        End Get
        Set
            Me.responseField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' SystemModstamp is written only if SystemModstampSpecified is True. With the flag
            ' True and this value Nothing, a nil element is written.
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
    ''' Stored as an unvalidated string. Nothing produces a nil Type element rather than omitting
    ''' it, because reference members here have no Specified flag.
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
