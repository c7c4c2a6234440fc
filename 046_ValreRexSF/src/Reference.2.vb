' Declares XML-serializable data classes for records exchanged through a SOAP web service: license
' counts, user roles, a user-like Name record, record types, tag definitions and two tag record
' types. Each class derives from sObject and keeps one private backing field per element, exposed
' through a property that only stores and returns the value, with no validation or cross-field
' logic. XmlSerializer uses these classes directly: the property name, or the name passed to
' XmlElementAttribute, becomes the element name in the namespace set by XmlTypeAttribute. Each
' Nullable value property has a paired Boolean property ending in Specified, which the serializer
' skips as an element and instead reads to decide whether to write the value element at all, so
' callers sending data must set both. The classes refer to one another (Name holds a UserRole and
' a RecordType, and both tag classes hold a TagDefinition), so an object graph serializes as
' nested elements.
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
Public Class UserLicense
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for CreatedDate. It stays Nothing until it is assigned or read from a
    ''' response. Whether an outgoing message contains the element depends on
    ''' createdDateFieldSpecified, not on whether this value is Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    ''' <summary>
    ''' Exposed as CreatedDateSpecified, which XmlSerializer treats as the presence flag for
    ''' CreatedDate because of the name suffix. It defaults to False, so setting only CreatedDate
    ''' writes no element. Setting this flag to True writes the date. With the flag True and
    ''' CreatedDate Nothing, an element marked xsi:nil is written instead.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' String fields have no Specified partner. Because the property is marked IsNullable:=true, a
    ''' Nothing value is still written as an element with xsi:nil="true" rather than being left out.
    ''' </summary>
    Private licenseDefinitionKeyField As String
    
    Private masterLabelField As String
    
    Private nameField As String
    
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Zero differs from absent here. TotalLicenses = 0 with TotalLicensesSpecified = True writes
    ''' an element holding 0. The same value with the flag False writes nothing.
    ''' </summary>
    Private totalLicensesField As System.Nullable(Of Integer)
    
    Private totalLicensesFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored independently of totalLicensesField. No code here compares UsedLicenses with
    ''' TotalLicenses, so any pair of values can be held and sent.
    ''' </summary>
    Private usedLicensesField As System.Nullable(Of Integer)
    
    Private usedLicensesFieldSpecified As Boolean
    
    Private usedLicensesLastUpdatedField As System.Nullable(Of System.DateTime)
    
    Private usedLicensesLastUpdatedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Exposed through the lower-case property userlicenses. Without an explicit name, the XML
    ''' element is spelled "userlicenses" exactly, and XML element matching is case-sensitive.
    ''' Renaming the property changes what is written and read.
    ''' </summary>
    Private userlicensesField As QueryResult
    
    '''<remarks/>
    Public Sub New()
        ' XmlSerializer needs this public parameterless constructor to create instances while
        ' reading. It sets no fields, so every Specified flag starts False and every value starts
        ' Nothing.
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
        Get
            ' Returns a copy of the stored Nullable. After deserialization it is Nothing if the
            ' element was missing from the response.
            Return Me.createdDateField
        End Get
        Set
            ' Assigning a value here does not touch CreatedDateSpecified. Senders must also set
            ' that flag, or the new date is dropped on serialization.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            ' When reading a response, XmlSerializer sets this to True when the CreatedDate
            ' element is present. When writing, it reads the flag to decide whether to emit the
            ' element.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
            ' Paired with LastModifiedDate through the Specified suffix. Renaming either property
            ' without the other breaks the pairing, and the serializer would then always write the
            ' date.
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LicenseDefinitionKey() As String
        Get
            Return Me.licenseDefinitionKeyField
        End Get
        Set
            Me.licenseDefinitionKeyField = value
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
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
        Get
            ' Same optional-element pattern as the other dates. The value is emitted only while
            ' SystemModstampSpecified is True.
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
    Public Property TotalLicenses() As System.Nullable(Of Integer)
        Get
            Return Me.totalLicensesField
        End Get
        Set
            ' Any Integer, including negative numbers, is accepted and stored as given.
            Me.totalLicensesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalLicensesSpecified() As Boolean
        Get
            Return Me.totalLicensesFieldSpecified
        End Get
        Set
            ' Set this to True together with TotalLicenses when the count should appear in an
            ' outgoing message.
            Me.totalLicensesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UsedLicenses() As System.Nullable(Of Integer)
        Get
            Return Me.usedLicensesField
        End Get
        Set
            ' Stored as given. Unlike the setter of a reference-type property, this needs its
            ' Specified partner set as well to reach the wire.
            Me.usedLicensesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UsedLicensesSpecified() As Boolean
        Get
            Return Me.usedLicensesFieldSpecified
        End Get
        Set
            Me.usedLicensesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UsedLicensesLastUpdated() As System.Nullable(Of System.DateTime)
        Get
            ' Holds the timestamp separately from usedLicensesField. Updating the count does not
            ' refresh this date.
            Return Me.usedLicensesLastUpdatedField
        End Get
        Set
            Me.usedLicensesLastUpdatedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UsedLicensesLastUpdatedSpecified() As Boolean
        Get
            Return Me.usedLicensesLastUpdatedFieldSpecified
        End Get
        Set
            Me.usedLicensesLastUpdatedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property userlicenses() As QueryResult
        Get
            ' Returns the QueryResult held for the userlicenses element, or Nothing if none was
            ' read or assigned.
            Return Me.userlicensesField
        End Get
        Set
            ' Stores the given QueryResult. Because the property is IsNullable, assigning Nothing
            ' writes a nil element rather than omitting it.
            Me.userlicensesField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserRole
    Inherits sObject
    
    ''' <summary>
    ''' UserRole's string fields are free text as far as this class is concerned. Values are neither
    ''' checked nor restricted to a fixed set.
    ''' </summary>
    Private caseAccessForAccountOwnerField As String
    
    Private contactAccessForAccountOwnerField As String
    
    Private developerNameField As String
    
    Private forecastUserIdField As String
    
    ''' <summary>
    ''' Holds a related User object, while lastModifiedByIdField holds an identifier string. The two
    ''' are separate fields, so setting one never updates or checks the other.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    ''' <summary>
    ''' Presence flag for lastModifiedDateField, following the same Specified rule as the date
    ''' fields in UserLicense.
    ''' </summary>
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' A three-state value: Nothing, True or False. With MayForecastManagerShareSpecified = True,
    ''' False is written as "false" and Nothing as a nil element. With the flag False, the element
    ''' is left out whatever this holds.
    ''' </summary>
    Private mayForecastManagerShareField As System.Nullable(Of Boolean)
    
    Private mayForecastManagerShareFieldSpecified As Boolean
    
    Private nameField As String
    
    Private opportunityAccessForAccountOwnerField As String
    
    ''' <summary>
    ''' Plain identifier string. Nothing here checks that it matches another UserRole or prevents a
    ''' role from naming itself.
    ''' </summary>
    Private parentRoleIdField As String
    
    Private portalAccountIdField As String
    
    Private portalAccountOwnerIdField As String
    
    Private portalRoleField As String
    
    Private portalTypeField As String
    
    Private rollupDescriptionField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Exposed as Users and serialized as a nested QueryResult element. It is Nothing unless it was
    ''' read or assigned.
    ''' </summary>
    Private usersField As QueryResult
    
    '''<remarks/>
    Public Sub New()
        ' Chains only to the sObject constructor, leaving all fields at their defaults so the
        ' deserializer can fill in just the elements it finds.
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseAccessForAccountOwner() As String
        Get
            Return Me.caseAccessForAccountOwnerField
        End Get
        Set
            Me.caseAccessForAccountOwnerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactAccessForAccountOwner() As String
        Get
            Return Me.contactAccessForAccountOwnerField
        End Get
        Set
            Me.contactAccessForAccountOwnerField = value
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
    Public Property ForecastUserId() As String
        Get
            Return Me.forecastUserIdField
        End Get
        Set
            Me.forecastUserIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            ' Returns the nested User object, or Nothing when the response carried only
            ' LastModifiedById.
            Return Me.lastModifiedByField
        End Get
        Set
            ' Does not derive or change LastModifiedById from the assigned object.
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property MayForecastManagerShare() As System.Nullable(Of Boolean)
        Get
            ' Returns Nothing both when the element was absent and when it was nil. Read
            ' MayForecastManagerShareSpecified to tell whether the element was present at all.
            Return Me.mayForecastManagerShareField
        End Get
        Set
            Me.mayForecastManagerShareField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MayForecastManagerShareSpecified() As Boolean
        Get
            Return Me.mayForecastManagerShareFieldSpecified
        End Get
        Set
            ' Must be True for MayForecastManagerShare to be serialized.
            Me.mayForecastManagerShareFieldSpecified = value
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
    Public Property OpportunityAccessForAccountOwner() As String
        Get
            Return Me.opportunityAccessForAccountOwnerField
        End Get
        Set
            Me.opportunityAccessForAccountOwnerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentRoleId() As String
        Get
            Return Me.parentRoleIdField
        End Get
        Set
            ' Stored without validation. An empty string and Nothing serialize differently: an
            ' empty element versus a nil element.
            Me.parentRoleIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PortalAccountId() As String
        Get
            Return Me.portalAccountIdField
        End Get
        Set
            Me.portalAccountIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PortalAccountOwnerId() As String
        Get
            Return Me.portalAccountOwnerIdField
        End Get
        Set
            Me.portalAccountOwnerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PortalRole() As String
        Get
            Return Me.portalRoleField
        End Get
        Set
            Me.portalRoleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PortalType() As String
        Get
            Return Me.portalTypeField
        End Get
        Set
            Me.portalTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RollupDescription() As String
        Get
            Return Me.rollupDescriptionField
        End Get
        Set
            Me.rollupDescriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
    Public Property Users() As QueryResult
        Get
            Return Me.usersField
        End Get
        Set
            ' Assigning Nothing does not omit the Users element. It is written as nil because of
            ' IsNullable.
            Me.usersField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Name
    Inherits sObject
    
    ''' <summary>
    ''' Exposed through the property [Alias]. The brackets are needed because Alias is a reserved
    ''' keyword in Visual Basic, and the element name is still plain "Alias".
    ''' </summary>
    Private aliasField As String
    
    Private emailField As String
    
    Private firstNameField As String
    
    ''' <summary>
    ''' Nullable Boolean with the presence flag isActiveFieldSpecified. IsActive = True has no
    ''' effect on output until that flag is also True.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private lastNameField As String
    
    ''' <summary>
    ''' This field and lastViewedDateField each have their own Specified flag. Setting one flag
    ''' leaves the other date's element out.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of System.DateTime)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of System.DateTime)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Exposed as Name1, but its XmlElementAttribute maps it to the element "Name". Renaming the
    ''' property is safe for serialization, while changing the attribute string changes the wire
    ''' element.
    ''' </summary>
    Private name1Field As String
    
    ''' <summary>
    ''' Stored on its own. It is not computed from name1Field or aliasField, so changing either
    ''' leaves this value as it was.
    ''' </summary>
    Private nameOrAliasField As String
    
    Private phoneField As String
    
    ''' <summary>
    ''' Holds the related Profile object, independent of profileIdField.
    ''' </summary>
    Private profileField As Profile
    
    Private profileIdField As String
    
    ''' <summary>
    ''' Uses the RecordType class declared in this file. Its Id string sits in recordTypeIdField and
    ''' is not synchronized with it.
    ''' </summary>
    Private recordTypeField As RecordType
    
    Private recordTypeIdField As String
    
    Private titleField As String
    
    Private typeField As String
    
    ''' <summary>
    ''' Holds a UserRole object, the class declared above. When serialized, the whole role,
    ''' including its own nested objects, is written inside this element.
    ''' </summary>
    Private userRoleField As UserRole
    
    Private userRoleIdField As String
    
    Private usernameField As String
    
    '''<remarks/>
    Public Sub New()
        ' Leaves every field Nothing and every Specified flag False until the deserializer or a
        ' caller sets them.
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Alias]() As String
        Get
            ' Returns the value of the Alias element as read or assigned. No fallback to other
            ' name fields is applied.
            Return Me.aliasField
        End Get
        Set
            Me.aliasField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FirstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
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
            ' Reports whether an IsActive element was present when reading, and controls whether
            ' one is written when sending.
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastName() As String
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Name", IsNullable:=true)>  _
    Public Property Name1() As String
        Get
            ' Backing value of the "Name" element. Code that looks for a Name property on this
            ' class must use Name1.
            Return Me.name1Field
        End Get
        Set
            ' Stores the value only. nameOrAliasField is not recalculated.
            Me.name1Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NameOrAlias() As String
        Get
            Return Me.nameOrAliasField
        End Get
        Set
            Me.nameOrAliasField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Profile() As Profile
        Get
            Return Me.profileField
        End Get
        Set
            Me.profileField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProfileId() As String
        Get
            Return Me.profileIdField
        End Get
        Set
            Me.profileIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordType() As RecordType
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordTypeId() As String
        Get
            Return Me.recordTypeIdField
        End Get
        Set
            Me.recordTypeIdField = value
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
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRole() As UserRole
        Get
            Return Me.userRoleField
        End Get
        Set
            ' Setting a UserRole here leaves UserRoleId unchanged. Keeping the object and the
            ' identifier consistent is up to the caller.
            Me.userRoleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRoleId() As String
        Get
            Return Me.userRoleIdField
        End Get
        Set
            Me.userRoleIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class RecordType
    Inherits sObject
    
    ''' <summary>
    ''' Plain string identifier, stored and serialized as given.
    ''' </summary>
    Private businessProcessIdField As String
    
    ''' <summary>
    ''' Holds the creating User object, paired by name only with createdByIdField.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    ''' <summary>
    ''' Presence flag for createdDateField. It is False by default, so a CreatedDate assigned in
    ''' code is not sent unless this is also set.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private developerNameField As String
    
    ''' <summary>
    ''' Same tri-state and Specified rules as IsActive on the Name class, but stored in this
    ''' RecordType instance only.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Exposed as Localization and serialized as a nested QueryResult element.
    ''' </summary>
    Private localizationField As QueryResult
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' Stored as a plain string. Nothing checks it against the class names declared here.
    ''' </summary>
    Private sobjectTypeField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    Public Sub New()
        ' Parameterless constructor required for XmlSerializer to instantiate RecordType objects
        ' when they appear nested inside Name or elsewhere.
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BusinessProcessId() As String
        Get
            Return Me.businessProcessIdField
        End Get
        Set
            Me.businessProcessIdField = value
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
            ' Must be True for LastModifiedDate to be written. A response that carried the element
            ' sets it to True.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Localization() As QueryResult
        Get
            Return Me.localizationField
        End Get
        Set
            Me.localizationField = value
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
    Public Property SobjectType() As String
        Get
            Return Me.sobjectTypeField
        End Get
        Set
            Me.sobjectTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class special_characters__Tag
    Inherits sObject
    
    ''' <summary>
    ''' The tag classes share one layout. This class and related_ServiceteamProducts__Tag differ
    ''' only in the type of itemField.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean with a presence flag. IsDeleted = False written with its flag True differs
    ''' from leaving the element out.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the tagged special_characters__c object, while itemIdField holds the identifier
    ''' string. Neither is set from the other.
    ''' </summary>
    Private itemField As special_characters__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the TagDefinition object declared below, kept apart from the tagDefinitionIdField
    ''' string.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    '''<remarks/>
    Public Sub New()
        ' Leaves Item and TagDefinition as Nothing. If they are still Nothing when serialized,
        ' each is written as a nil element.
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property Item() As special_characters__c
        Get
            Return Me.itemField
        End Get
        Set
            ' Stores the item object as given, without checking it against ItemId.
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
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
            ' Assigning a TagDefinition does not fill in TagDefinitionId.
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
Public Class TagDefinition
    Inherits sObject
    
    ''' <summary>
    ''' TagDefinition has the same optional Boolean and date pattern but, unlike the tag classes, no
    ''' creation date or item reference.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Related User object. lastModifiedByIdField below holds the matching identifier separately.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free-form string, not restricted to particular values.
    ''' </summary>
    Private typeField As String
    
    '''<remarks/>
    Public Sub New()
        ' Required by XmlSerializer to create the TagDefinition that is nested inside either tag
        ' class.
        MyBase.New
    End Sub
    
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
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
    Public Property Type() As String
        Get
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
Public Class related_ServiceteamProducts__Tag
    Inherits sObject
    
    ''' <summary>
    ''' Mirrors special_characters__Tag field for field. Only itemField points to a different type.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a related_ServiceteamProducts__c object. itemIdField stores its identifier
    ''' independently.
    ''' </summary>
    Private itemField As related_ServiceteamProducts__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Uses the same TagDefinition class as special_characters__Tag, so one TagDefinition type
    ''' serves both tag classes.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    '''<remarks/>
    Public Sub New()
        ' Like the other constructors, it only chains to sObject, leaving optional elements
        ' unspecified.
        MyBase.New
    End Sub
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
            ' Controls whether IsDeleted is written. It is True after reading a response that
            ' contained the element.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As related_ServiceteamProducts__c
        Get
            Return Me.itemField
        End Get
        Set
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
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
            ' Returns the stored type string, or Nothing if none was read or assigned.
            Return Me.typeField
        End Get
        Set
            ' Stores the string unchecked. Nothing is written as a nil Type element because of
            ' IsNullable.
            Me.typeField = value
        End Set
    End Property
End Class
