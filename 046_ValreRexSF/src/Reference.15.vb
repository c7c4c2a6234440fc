' Plain data holders for records exchanged with a SOAP service in the
' urn:sobject.enterprise.soap.sforce.com namespace, one class per record type, each inheriting
' sObject and holding no logic beyond storing and returning values. XmlSerializer reads and writes
' these objects through their public properties. Each property maps one XML element to one private
' backing field, and nothing is checked or converted on the way. Value-type members are Nullable
' and paired with a Boolean XxxSpecified property that the serializer consults, so code that
' builds a record must set both the value and its flag for the element to be sent. A related
' record can appear both as a nested object and as an Id string, and the two are stored
' independently.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class TodayGoalShare
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' AccessLevel text, kept exactly as assigned or parsed; no set of allowed values is enforced
    ''' here, so any string, including Nothing, is stored and sent back.
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' Nullable so that a deletion flag that was never supplied stays distinct from False; whether
    ''' it is written at all depends on isDeletedFieldSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Backs IsDeletedSpecified, which XmlSerializer finds by naming convention. While it is False,
    ''' the IsDeleted element is left out of the output whatever isDeletedField holds. On input, the
    ''' serializer sets it True when it meets the element.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested copy of the modifying user, filled only when the XML carries that element; it is
    ''' independent of lastModifiedByIdField, and neither setter updates the other.
    ''' </summary>
    Private lastModifiedByField As ValreRex.SF.User
    
    ''' <summary>
    ''' Id string kept apart from the nested User; changing LastModifiedBy leaves this untouched, so
    ''' code that edits one must keep the other in step itself.
    ''' </summary>
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' A Nullable Date, so a missing timestamp reads as Nothing instead of the Date default of
    ''' 1/1/0001.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Output gate for LastModifiedDate, following the same rule as isDeletedFieldSpecified.
    ''' </summary>
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a nested TodayGoal, the class declared next, so a share can carry its parent goal in
    ''' full; parentIdField is tracked separately and is not derived from it.
    ''' </summary>
    Private parentField As ValreRex.SF.TodayGoal
    
    Private parentIdField As String
    
    ''' <summary>
    ''' RowCause text, stored without any check on its content.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as Name rather than User, so the nested UserOrGroup element is read into whatever
    ''' members Name declares.
    ''' </summary>
    Private userOrGroupField As ValreRex.SF.Name
    
    ''' <summary>
    ''' Id kept separately from userOrGroupField; neither setter touches the other field.
    ''' </summary>
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            ' Returns the stored value with no fallback, so callers see Nothing whenever the
            ' element was absent or nil.
            Return Me.accessLevelField
        End Get
        Set
            ' Stores the value without validation or trimming. Because of IsNullable:=true, a
            ' Nothing here is written as an element marked xsi:nil instead of being left out.
            Me.accessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            ' Returns Nothing until a value is assigned or parsed, so callers should test HasValue
            ' before reading .Value.
            Return Me.isDeletedField
        End Get
        Set
            ' Does not set IsDeletedSpecified. A record built in code must also set that flag to
            ' True, or this value never reaches the XML.
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag out of the XML itself; it only controls whether IsDeleted
            ' is written.
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Setting this True while IsDeleted is still Nothing makes the serializer emit an
            ' IsDeleted element marked xsi:nil. Setting it False suppresses the element even when
            ' a value is present.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As ValreRex.SF.User
        Get
            ' Returns the nested User reference itself, not a copy, so changes made through it
            ' alter the object held here.
            Return Me.lastModifiedByField
        End Get
        Set
            ' Replacing the nested User leaves LastModifiedById as it was.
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
            ' As with IsDeleted, assigning the date alone is not enough for it to be serialized;
            ' LastModifiedDateSpecified must be True as well.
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
            ' Example: LastModifiedDate holds a date and this flag is False, so no
            ' LastModifiedDate element is produced. With the flag True, the element is written
            ' with that date.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As ValreRex.SF.TodayGoal
        Get
            Return Me.parentField
        End Get
        Set
            ' Assigning a TodayGoal here does not copy anything from it into ParentId.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            ' ParentId is not checked against Parent or for format. An empty string is stored as
            ' given and serialized as an empty element, while Nothing becomes an xsi:nil element.
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            ' RowCause is replaced wholesale; there is no merge with any earlier value.
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As ValreRex.SF.Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            ' Setting UserOrGroup does not change UserOrGroupId.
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
            ' Setting UserOrGroupId does not clear or reload the nested UserOrGroup object.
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
Partial Public Class TodayGoal
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Creator as a nested User, independent of createdByIdField; each is filled only from its own
    ''' XML element.
    ''' </summary>
    Private createdByField As ValreRex.SF.User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable creation time, written only when createdDateFieldSpecified is True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Currency code kept as plain text; nothing here checks that it is a well-formed code.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Same three-state deletion flag as in TodayGoalShare, gated by isDeletedFieldSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As ValreRex.SF.User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Display name text, stored as given.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Owner is typed as Name, like UserOrGroup in TodayGoalShare, and its Id is held separately in
    ''' ownerIdField.
    ''' </summary>
    Private ownerField As ValreRex.SF.Name
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' Nullable timestamp gated by systemModstampFieldSpecified, with the same omit-unless-flagged
    ''' rule as the other dates.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' A nested User kept apart from createdByField and lastModifiedByField; the class keeps no
    ''' link among these references or their Id strings.
    ''' </summary>
    Private userField As ValreRex.SF.User
    
    Private userIdField As String
    
    ''' <summary>
    ''' Reference-typed, so it has no Specified flag. Nothing here is written as an xsi:nil element,
    ''' not omitted.
    ''' </summary>
    Private userRecordAccessField As ValreRex.SF.UserRecordAccess
    
    ''' <summary>
    ''' The goal's number as a Nullable Double, so an unset value stays distinct from 0.0.
    ''' </summary>
    Private valueField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Gate for Value. While it is False, Value is not serialized even if it holds a number.
    ''' </summary>
    Private valueFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As ValreRex.SF.User
        Get
            ' Returns the nested creator as stored; Nothing when the response did not include it.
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
            ' Does not flip CreatedDateSpecified, so the date stays out of the output until that
            ' flag is set.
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
            ' Only this flag decides whether CreatedDate appears in the XML; the date's own
            ' HasValue does not.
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
            ' No normalisation such as upper-casing is applied to the code.
            Me.currencyIsoCodeField = value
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
            ' Controls output of IsDeleted for this goal; set it alongside IsDeleted when sending
            ' a value.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As ValreRex.SF.User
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Name is stored unchanged; an empty string is sent as an empty element, and Nothing
            ' is sent as nil.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As ValreRex.SF.Name
        Get
            Return Me.ownerField
        End Get
        Set
            ' Setting Owner does not update OwnerId.
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            ' Setting OwnerId does not update or clear the nested Owner object.
            Me.ownerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' Assigning SystemModstamp leaves SystemModstampSpecified as it was.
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
            ' When this is False, the SystemModstamp element is omitted even if a date is stored.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As ValreRex.SF.User
        Get
            Return Me.userField
        End Get
        Set
            ' Replacing User leaves UserId untouched, and the reverse also holds.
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
            Me.userIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As ValreRex.SF.UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' Stores the nested object reference as given; no copy is made.
            Me.userRecordAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Value() As System.Nullable(Of Double)
        Get
            Return Me.valueField
        End Get
        Set
            ' Example: Value = 12.5 with ValueSpecified left False serializes with no Value
            ' element at all. After ValueSpecified = True, the output contains a Value element
            ' holding 12.5. When reading XML without a Value element, Value stays Nothing and
            ' ValueSpecified stays False.
            Me.valueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ValueSpecified() As Boolean
        Get
            Return Me.valueFieldSpecified
        End Get
        Set
            ' Must be set True alongside Value for a value assigned in code to be sent.
            Me.valueFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class ThirdPartyAccountLink
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Handle text for the linked account, stored unchecked.
    ''' </summary>
    Private handleField As String
    
    ''' <summary>
    ''' Nullable Boolean, so the flag can be True, False or not supplied.
    ''' </summary>
    Private isNotSsoUsableField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Output gate for IsNotSsoUsable, with the same rule as the other Specified flags in this
    ''' file.
    ''' </summary>
    Private isNotSsoUsableFieldSpecified As Boolean
    
    ''' <summary>
    ''' Provider text, independent of the nested ssoProviderField and its Id and name.
    ''' </summary>
    Private providerField As String
    
    ''' <summary>
    ''' RemoteIdentifier text, stored exactly as received or assigned.
    ''' </summary>
    Private remoteIdentifierField As String
    
    ''' <summary>
    ''' A nested AuthProvider. Together with ssoProviderIdField and ssoProviderNameField, three
    ''' separate fields describe the provider, and none of them is derived from another.
    ''' </summary>
    Private ssoProviderField As ValreRex.SF.AuthProvider
    
    Private ssoProviderIdField As String
    
    Private ssoProviderNameField As String
    
    ''' <summary>
    ''' Key text stored as given; nothing here builds it from Provider or RemoteIdentifier.
    ''' </summary>
    Private thirdPartyAccountLinkKeyField As String
    
    ''' <summary>
    ''' Nested linked User, held apart from userIdField.
    ''' </summary>
    Private userField As ValreRex.SF.User
    
    Private userIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Handle() As String
        Get
            Return Me.handleField
        End Get
        Set
            Me.handleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsNotSsoUsable() As System.Nullable(Of Boolean)
        Get
            Return Me.isNotSsoUsableField
        End Get
        Set
            ' Setting IsNotSsoUsable alone does not cause it to be serialized;
            ' IsNotSsoUsableSpecified must also be True.
            Me.isNotSsoUsableField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsNotSsoUsableSpecified() As Boolean
        Get
            Return Me.isNotSsoUsableFieldSpecified
        End Get
        Set
            ' False suppresses the IsNotSsoUsable element. True with a Nothing value writes it as
            ' xsi:nil.
            Me.isNotSsoUsableFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Provider() As String
        Get
            Return Me.providerField
        End Get
        Set
            Me.providerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RemoteIdentifier() As String
        Get
            Return Me.remoteIdentifierField
        End Get
        Set
            Me.remoteIdentifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SsoProvider() As ValreRex.SF.AuthProvider
        Get
            Return Me.ssoProviderField
        End Get
        Set
            ' Assigning SsoProvider does not refresh SsoProviderId or SsoProviderName, which keep
            ' their earlier values.
            Me.ssoProviderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SsoProviderId() As String
        Get
            Return Me.ssoProviderIdField
        End Get
        Set
            Me.ssoProviderIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SsoProviderName() As String
        Get
            Return Me.ssoProviderNameField
        End Get
        Set
            ' SsoProviderName is free text with no tie to the nested provider object.
            Me.ssoProviderNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ThirdPartyAccountLinkKey() As String
        Get
            Return Me.thirdPartyAccountLinkKeyField
        End Get
        Set
            ' The key is stored without validation; an empty string and Nothing serialize
            ' differently, as an empty element and a nil element.
            Me.thirdPartyAccountLinkKeyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As ValreRex.SF.User
        Get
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
            ' Setting UserId does not touch the nested User.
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
Partial Public Class TestSuiteMembership
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' A nested ApexClass, declared later in this file, with its Id held separately in
    ''' apexClassIdField.
    ''' </summary>
    Private apexClassField As ValreRex.SF.ApexClass
    
    Private apexClassIdField As String
    
    ''' <summary>
    ''' A nested ApexTestSuite, itself holding an ApexClassJunctions QueryResult, so one response
    ''' can nest several levels of objects; each level is only a stored reference here.
    ''' </summary>
    Private apexTestSuiteField As ValreRex.SF.ApexTestSuite
    
    Private apexTestSuiteIdField As String
    
    ''' <summary>
    ''' Creator as a nested User, separate from createdByIdField.
    ''' </summary>
    Private createdByField As ValreRex.SF.User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable creation time, paired with createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As ValreRex.SF.User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable timestamp, written only when systemModstampFieldSpecified is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexClass() As ValreRex.SF.ApexClass
        Get
            Return Me.apexClassField
        End Get
        Set
            ' Assigning ApexClass does not update ApexClassId.
            Me.apexClassField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexClassId() As String
        Get
            Return Me.apexClassIdField
        End Get
        Set
            ' ApexClassId is stored as given, with no check that it matches the nested ApexClass.
            Me.apexClassIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexTestSuite() As ValreRex.SF.ApexTestSuite
        Get
            Return Me.apexTestSuiteField
        End Get
        Set
            ' Assigning ApexTestSuite does not update ApexTestSuiteId.
            Me.apexTestSuiteField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexTestSuiteId() As String
        Get
            Return Me.apexTestSuiteIdField
        End Get
        Set
            ' Stored unchecked; may disagree with the nested ApexTestSuite if only one of them is
            ' assigned.
            Me.apexTestSuiteIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As ValreRex.SF.User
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
            ' Setting CreatedDate leaves CreatedDateSpecified unchanged.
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
            ' Value is not serialized until IsDeletedSpecified is True.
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
    Public Property LastModifiedBy() As ValreRex.SF.User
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
            ' Setting LastModifiedDate leaves LastModifiedDateSpecified unchanged.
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
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' Assigning a timestamp here is not enough on its own for output;
            ' SystemModstampSpecified must also be set.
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
            ' While False, SystemModstamp is dropped from the XML whatever it holds.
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
Partial Public Class ApexClass
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' API version as a Nullable Double, so an unset version is Nothing rather than 0.
    ''' </summary>
    Private apiVersionField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Output gate for ApiVersion; False omits the element.
    ''' </summary>
    Private apiVersionFieldSpecified As Boolean
    
    ''' <summary>
    ''' The class body text, stored unchanged and possibly large; nothing here parses it.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Held as a Nullable Double. Nothing here computes it from Body, so the two can disagree if
    ''' either is assigned alone.
    ''' </summary>
    Private bodyCrcField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Output gate for BodyCrc.
    ''' </summary>
    Private bodyCrcFieldSpecified As Boolean
    
    Private createdByField As ValreRex.SF.User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean, so the validity flag can be True, False or not supplied.
    ''' </summary>
    Private isValidField As System.Nullable(Of Boolean)
    
    Private isValidFieldSpecified As Boolean
    
    Private lastModifiedByField As ValreRex.SF.User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Nullable Integer that is not computed from Body; it holds only what was received or
    ''' assigned.
    ''' </summary>
    Private lengthWithoutCommentsField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Output gate for LengthWithoutComments.
    ''' </summary>
    Private lengthWithoutCommentsFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Prefix text stored as given; Nothing is sent as an xsi:nil element.
    ''' </summary>
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' Related rows arrive as one nested QueryResult element; Nothing is written as xsi:nil.
    ''' </summary>
    Private setupEntityAccessItemsField As ValreRex.SF.QueryResult
    
    ''' <summary>
    ''' Status text, with no set of allowed values enforced here.
    ''' </summary>
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiVersion() As System.Nullable(Of Double)
        Get
            Return Me.apiVersionField
        End Get
        Set
            ' Assigning ApiVersion does not set ApiVersionSpecified.
            Me.apiVersionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ApiVersionSpecified() As Boolean
        Get
            Return Me.apiVersionFieldSpecified
        End Get
        Set
            Me.apiVersionFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            ' Assigning a new Body does not update BodyCrc or LengthWithoutComments; they keep
            ' whatever they held before.
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BodyCrc() As System.Nullable(Of Double)
        Get
            Return Me.bodyCrcField
        End Get
        Set
            ' The assigned number is stored as is; it is not checked against Body.
            Me.bodyCrcField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BodyCrcSpecified() As Boolean
        Get
            Return Me.bodyCrcFieldSpecified
        End Get
        Set
            Me.bodyCrcFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As ValreRex.SF.User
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
    Public Property IsValid() As System.Nullable(Of Boolean)
        Get
            Return Me.isValidField
        End Get
        Set
            ' Setting IsValid leaves IsValidSpecified unchanged.
            Me.isValidField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsValidSpecified() As Boolean
        Get
            Return Me.isValidFieldSpecified
        End Get
        Set
            ' Must be True for IsValid to be written, including when IsValid is False.
            Me.isValidFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As ValreRex.SF.User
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
    Public Property LengthWithoutComments() As System.Nullable(Of Integer)
        Get
            Return Me.lengthWithoutCommentsField
        End Get
        Set
            ' The assigned length is stored as given; no range check is made, so negative numbers
            ' are kept too.
            Me.lengthWithoutCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LengthWithoutCommentsSpecified() As Boolean
        Get
            Return Me.lengthWithoutCommentsFieldSpecified
        End Get
        Set
            ' Example: LengthWithoutComments = 120 with this flag False produces no element. With
            ' it True, the element carries 120.
            Me.lengthWithoutCommentsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Name is stored unchanged; an empty string and Nothing serialize differently.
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
    Public Property SetupEntityAccessItems() As ValreRex.SF.QueryResult
        Get
            Return Me.setupEntityAccessItemsField
        End Get
        Set
            ' Stores the QueryResult reference itself, so later changes to that object are seen
            ' here.
            Me.setupEntityAccessItemsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            ' Status is replaced as given, with no transition rules.
            Me.statusField = value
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
            ' Controls whether SystemModstamp is emitted for this class record.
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
Partial Public Class ApexTestSuite
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' An array of Id strings. Because of the XmlElementAttribute on its property, each entry
    ''' becomes its own sibling element with no wrapping element.
    ''' </summary>
    Private apexClassIdsField() As String
    
    ''' <summary>
    ''' A nested QueryResult kept independent of apexClassIdsField; nothing here keeps the two in
    ''' sync.
    ''' </summary>
    Private apexClassJunctionsField As ValreRex.SF.QueryResult
    
    Private createdByField As ValreRex.SF.User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable creation time, gated by createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As ValreRex.SF.User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable timestamp, gated by systemModstampFieldSpecified.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Suite name text, stored as given.
    ''' </summary>
    Private testSuiteNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ApexClassIds", IsNullable:=true)>  _
    Public Property ApexClassIds() As String()
        Get
            ' Returns the stored array itself, so changing an element through the returned
            ' reference changes this record.
            Return Me.apexClassIdsField
        End Get
        Set
            ' Keeps the caller's array reference without copying it. Example: {"a", "b"}
            ' serializes as two consecutive ApexClassIds elements. Nothing and an empty array both
            ' produce no elements, so the output cannot tell them apart. A Nothing entry inside
            ' the array is written as an xsi:nil element.
            Me.apexClassIdsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexClassJunctions() As ValreRex.SF.QueryResult
        Get
            Return Me.apexClassJunctionsField
        End Get
        Set
            ' Setting ApexClassJunctions does not change ApexClassIds.
            Me.apexClassJunctionsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As ValreRex.SF.User
        Get
            Return Me.createdByField
        End Get
        Set
            ' Setting CreatedBy does not update CreatedById.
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
            ' Setting CreatedDate leaves CreatedDateSpecified as it was.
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
            ' IsDeleted is not serialized unless IsDeletedSpecified is True.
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
            ' False omits IsDeleted. True with a Nothing value writes it as xsi:nil.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As ValreRex.SF.User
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
            ' LastModifiedDate also needs LastModifiedDateSpecified set to True to be written.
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
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' SystemModstamp is sent only when SystemModstampSpecified is True.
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
            ' Output gate for SystemModstamp; it is ignored as XML itself.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TestSuiteName() As String
        Get
            Return Me.testSuiteNameField
        End Get
        Set
            ' The suite name is stored without a check for empty or duplicate names; an empty
            ' string is sent as an empty element.
            Me.testSuiteNameField = value
        End Set
    End Property
End Class
