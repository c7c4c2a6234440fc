' Plain data classes that carry records to and from SOAP messages through the XmlSerializer, with
' no logic beyond storing and returning values. Each class derives from sObject and is bound to
' the urn:sobject.enterprise.soap.sforce.com namespace. Each public property reads and writes one
' private backing field, and property names double as XML element names. Value-typed members are
' nullable and paired with a Boolean XxxSpecified property, which the serializer reads before
' writing and sets after reading. So code that fills an object for sending must set both the value
' and its Specified flag, or the element is left out.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The serializer uses this namespace for the type's XML schema type. SerializableAttribute also
''' opens the class to runtime formatters, which copy the private fields, including the User and
''' PermissionSet references. DebuggerStepThrough makes the debugger step over these accessors, so a
''' breakpoint inside them does not stop while stepping. DesignerCategory("code") keeps design tools
''' from treating the class as a visual component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ObjectPermissions
    Inherits sObject

    ''' <summary>
    ''' Holds a whole related User object, while createdByIdField holds only its identifier. The two
    ''' are serialized independently, and nothing here keeps them in agreement.
    ''' </summary>
    Private createdByField As User

    ''' <summary>
    ''' A string identifier with no Specified partner, so a Nothing value is still written, as an
    ''' element marked xsi:nil="true", because the property sets IsNullable.
    ''' </summary>
    Private createdByIdField As String

    ''' <summary>
    ''' Nullable so that "no value" can be told apart from a real date. Whether the element is
    ''' written at all is governed by createdDateFieldSpecified, not by this field being Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Defaults to False, so a date assigned without also setting this flag is silently dropped on
    ''' send. On receive, the serializer sets it to True whenever the CreatedDate element was
    ''' present.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Reference to the owning PermissionSet record, kept next to parentIdField. A caller may fill
    ''' either one, both, or neither.
    ''' </summary>
    Private parentField As PermissionSet

    Private parentIdField As String

    ''' <summary>
    ''' The first of six permission flags, each a Nullable(Of Boolean) with its own Specified flag.
    ''' Each flag therefore has three sendable states: omitted, nil, or an explicit True or False.
    ''' </summary>
    Private permissionsCreateField As System.Nullable(Of Boolean)

    Private permissionsCreateFieldSpecified As Boolean

    Private permissionsDeleteField As System.Nullable(Of Boolean)

    Private permissionsDeleteFieldSpecified As Boolean

    Private permissionsEditField As System.Nullable(Of Boolean)

    Private permissionsEditFieldSpecified As Boolean

    Private permissionsModifyAllRecordsField As System.Nullable(Of Boolean)

    Private permissionsModifyAllRecordsFieldSpecified As Boolean

    Private permissionsReadField As System.Nullable(Of Boolean)

    Private permissionsReadFieldSpecified As Boolean

    Private permissionsViewAllRecordsField As System.Nullable(Of Boolean)

    Private permissionsViewAllRecordsFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string with no Specified partner. It is written as nil when Nothing, like every other
    ''' reference-typed member here.
    ''' </summary>
    Private sobjectTypeField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' No ElementName is given, so the element is named CreatedBy. IsNullable:=true writes
    ''' xsi:nil="true" instead of dropping the element when the value is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: with CreatedDate = 2020-01-01 and CreatedDateSpecified = False, no element is
    ''' written. With the flag True and the value Nothing, an empty element carrying xsi:nil="true"
    ''' is written instead.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. The serializer still finds it by its name
    ''' pattern, value name plus "Specified", and uses it to decide whether CreatedDate is emitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a PermissionSet here serializes that whole nested object as the Parent element.
    ''' This is separate from ParentId, which carries only a string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As PermissionSet
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As PermissionSet)
            Me.parentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    ''' <summary>
    ''' To send an explicit False, set this to False and PermissionsCreateSpecified to True. Leaving
    ''' the flag False omits the element, whatever value is stored.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsCreate() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsCreateField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.permissionsCreateField = value
        End Set
    End Property

    ''' <summary>
    ''' After deserialization, a True here with PermissionsCreate still Nothing means the element
    ''' arrived marked nil. A False here means the element was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsCreateSpecified() As Boolean
        Get
            Return Me.permissionsCreateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.permissionsCreateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsDelete() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsDeleteField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.permissionsDeleteField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsDeleteSpecified() As Boolean
        Get
            Return Me.permissionsDeleteFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.permissionsDeleteFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsEdit() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsEditField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.permissionsEditField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsEditSpecified() As Boolean
        Get
            Return Me.permissionsEditFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.permissionsEditFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same pairing rule as the other permission flags. Its value and
    ''' PermissionsModifyAllRecordsSpecified must be set together for it to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsModifyAllRecords() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsModifyAllRecordsField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.permissionsModifyAllRecordsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsModifyAllRecordsSpecified() As Boolean
        Get
            Return Me.permissionsModifyAllRecordsFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.permissionsModifyAllRecordsFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsRead() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsReadField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.permissionsReadField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsReadSpecified() As Boolean
        Get
            Return Me.permissionsReadFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.permissionsReadFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsViewAllRecords() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsViewAllRecordsField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.permissionsViewAllRecordsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsViewAllRecordsSpecified() As Boolean
        Get
            Return Me.permissionsViewAllRecordsFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.permissionsViewAllRecordsFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as an element named SobjectType within this class's namespace. Nothing in this
    ''' class reads it to pick a type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SobjectType() As String
        Get
            Return Me.sobjectTypeField
        End Get
        Set(ByVal value As String)
            Me.sobjectTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Same value-plus-flag rule as CreatedDate. A server-set timestamp read back from a response
    ''' is reflected both here and in SystemModstampSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    ''' <summary>
    ''' The last Specified pair in ObjectPermissions. Like the others, it is never set automatically
    ''' when SystemModstamp is assigned from code.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Carries the same serializer and runtime attributes as ObjectPermissions. It maps a larger record
''' made up mostly of string and URL fields, plus several nullable flags, dates and integers.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AppMenuItem
    Inherits sObject

    Private applicationIdField As String

    Private canvasAccessMethodField As String

    ''' <summary>
    ''' Nullable Boolean paired with canvasEnabledFieldSpecified. The string canvas fields around it
    ''' have no such flag and are written as nil when Nothing.
    ''' </summary>
    Private canvasEnabledField As System.Nullable(Of Boolean)

    Private canvasEnabledFieldSpecified As Boolean

    Private canvasOptionsField As String

    Private canvasReferenceIdField As String

    Private canvasSelectedLocationsField As String

    Private canvasUrlField As String

    ''' <summary>
    ''' Related User object, serialized as a nested element. It is independent of createdByIdField,
    ''' and both may be filled at once.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private descriptionField As String

    Private iconUrlField As String

    Private infoUrlField As String

    ''' <summary>
    ''' The first of five nullable Boolean flags in this class. Each one is sent only when its
    ''' matching Specified field is True.
    ''' </summary>
    Private isAccessibleField As System.Nullable(Of Boolean)

    Private isAccessibleFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isRegisteredDeviceOnlyField As System.Nullable(Of Boolean)

    Private isRegisteredDeviceOnlyFieldSpecified As Boolean

    Private isUsingAdminAuthorizationField As System.Nullable(Of Boolean)

    Private isUsingAdminAuthorizationFieldSpecified As Boolean

    Private isVisibleField As System.Nullable(Of Boolean)

    Private isVisibleFieldSpecified As Boolean

    Private labelField As String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private logoUrlField As String

    Private mobileAppBinaryIdField As String

    Private mobileAppInstallUrlField As String

    Private mobileAppInstalledDateField As System.Nullable(Of Date)

    Private mobileAppInstalledDateFieldSpecified As Boolean

    Private mobileAppInstalledVersionField As String

    Private mobileAppVerField As String

    Private mobileDeviceTypeField As String

    Private mobileMinOsVerField As String

    Private mobilePlatformField As String

    Private mobileStartUrlField As String

    Private nameField As String

    Private namespacePrefixField As String

    ''' <summary>
    ''' Nullable(Of Integer), written as an integer element when sortOrderFieldSpecified is True. A
    ''' stored 0 with the flag False is not sent, so 0 and "not set" look the same to the receiver.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)

    Private sortOrderFieldSpecified As Boolean

    Private startUrlField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Backs the [Type] property. The element name comes from the property name, so it is written
    ''' as Type.
    ''' </summary>
    Private typeField As String

    ''' <summary>
    ''' A second integer ordering value with its own Specified flag. It is independent of
    ''' sortOrderField, and neither one is checked against the other.
    ''' </summary>
    Private userSortOrderField As System.Nullable(Of Integer)

    Private userSortOrderFieldSpecified As Boolean

    ''' <summary>
    ''' All string properties in AppMenuItem share this shape. They have no Specified partner, so
    ''' Nothing is sent as a nil element rather than left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApplicationId() As String
        Get
            Return Me.applicationIdField
        End Get
        Set(ByVal value As String)
            Me.applicationIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanvasAccessMethod() As String
        Get
            Return Me.canvasAccessMethodField
        End Get
        Set(ByVal value As String)
            Me.canvasAccessMethodField = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the nullable value only. Whether it reaches the wire is decided by
    ''' CanvasEnabledSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanvasEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.canvasEnabledField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.canvasEnabledField = value
        End Set
    End Property

    ''' <summary>
    ''' Set this to True together with CanvasEnabled when sending. After receiving, True means the
    ''' element appeared in the message.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CanvasEnabledSpecified() As Boolean
        Get
            Return Me.canvasEnabledFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.canvasEnabledFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanvasOptions() As String
        Get
            Return Me.canvasOptionsField
        End Get
        Set(ByVal value As String)
            Me.canvasOptionsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanvasReferenceId() As String
        Get
            Return Me.canvasReferenceIdField
        End Get
        Set(ByVal value As String)
            Me.canvasReferenceIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanvasSelectedLocations() As String
        Get
            Return Me.canvasSelectedLocationsField
        End Get
        Set(ByVal value As String)
            Me.canvasSelectedLocationsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanvasUrl() As String
        Get
            Return Me.canvasUrlField
        End Get
        Set(ByVal value As String)
            Me.canvasUrlField = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a nested User record. When it is Nothing, the element is still written, marked nil,
    ''' because IsNullable is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As String)
            Me.descriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IconUrl() As String
        Get
            Return Me.iconUrlField
        End Get
        Set(ByVal value As String)
            Me.iconUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InfoUrl() As String
        Get
            Return Me.infoUrlField
        End Get
        Set(ByVal value As String)
            Me.infoUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAccessible() As System.Nullable(Of Boolean)
        Get
            Return Me.isAccessibleField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isAccessibleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAccessibleSpecified() As Boolean
        Get
            Return Me.isAccessibleFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isAccessibleFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Example: IsDeleted = True with IsDeletedSpecified = True writes the element with the value
    ''' true. The same value with the flag False writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer sets this when it reads an IsDeleted element, including one marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRegisteredDeviceOnly() As System.Nullable(Of Boolean)
        Get
            Return Me.isRegisteredDeviceOnlyField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isRegisteredDeviceOnlyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRegisteredDeviceOnlySpecified() As Boolean
        Get
            Return Me.isRegisteredDeviceOnlyFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isRegisteredDeviceOnlyFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsUsingAdminAuthorization() As System.Nullable(Of Boolean)
        Get
            Return Me.isUsingAdminAuthorizationField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isUsingAdminAuthorizationField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsUsingAdminAuthorizationSpecified() As Boolean
        Get
            Return Me.isUsingAdminAuthorizationFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isUsingAdminAuthorizationFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsVisible() As System.Nullable(Of Boolean)
        Get
            Return Me.isVisibleField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isVisibleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsVisibleSpecified() As Boolean
        Get
            Return Me.isVisibleFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isVisibleFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set(ByVal value As String)
            Me.labelField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LogoUrl() As String
        Get
            Return Me.logoUrlField
        End Get
        Set(ByVal value As String)
            Me.logoUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileAppBinaryId() As String
        Get
            Return Me.mobileAppBinaryIdField
        End Get
        Set(ByVal value As String)
            Me.mobileAppBinaryIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileAppInstallUrl() As String
        Get
            Return Me.mobileAppInstallUrlField
        End Get
        Set(ByVal value As String)
            Me.mobileAppInstallUrlField = value
        End Set
    End Property

    ''' <summary>
    ''' A date value whose presence on the wire is controlled by MobileAppInstalledDateSpecified,
    ''' not by whether the value is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileAppInstalledDate() As System.Nullable(Of Date)
        Get
            Return Me.mobileAppInstalledDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.mobileAppInstalledDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False on a new instance, so a freshly assigned MobileAppInstalledDate is omitted
    ''' until this is set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MobileAppInstalledDateSpecified() As Boolean
        Get
            Return Me.mobileAppInstalledDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.mobileAppInstalledDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileAppInstalledVersion() As String
        Get
            Return Me.mobileAppInstalledVersionField
        End Get
        Set(ByVal value As String)
            Me.mobileAppInstalledVersionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileAppVer() As String
        Get
            Return Me.mobileAppVerField
        End Get
        Set(ByVal value As String)
            Me.mobileAppVerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileDeviceType() As String
        Get
            Return Me.mobileDeviceTypeField
        End Get
        Set(ByVal value As String)
            Me.mobileDeviceTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileMinOsVer() As String
        Get
            Return Me.mobileMinOsVerField
        End Get
        Set(ByVal value As String)
            Me.mobileMinOsVerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobilePlatform() As String
        Get
            Return Me.mobilePlatformField
        End Get
        Set(ByVal value As String)
            Me.mobilePlatformField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileStartUrl() As String
        Get
            Return Me.mobileStartUrlField
        End Get
        Set(ByVal value As String)
            Me.mobileStartUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set(ByVal value As String)
            Me.namespacePrefixField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: SortOrder = 3 with SortOrderSpecified = True writes the integer 3. Setting
    ''' SortOrder to Nothing while the flag is True writes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.sortOrderField = value
        End Set
    End Property

    ''' <summary>
    ''' Excluded from the XML by XmlIgnore, but read by the serializer as the gate for SortOrder.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.sortOrderFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StartUrl() As String
        Get
            Return Me.startUrlField
        End Get
        Set(ByVal value As String)
            Me.startUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Brackets escape the Visual Basic keyword Type, letting it serve as a property name. The
    ''' serializer still names the element Type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with UserSortOrderSpecified under the same omit, nil or value rule as SortOrder.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserSortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.userSortOrderField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.userSortOrderField = value
        End Set
    End Property

    ''' <summary>
    ''' The last Specified flag in AppMenuItem. It must be set explicitly by callers who want
    ''' UserSortOrder sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserSortOrderSpecified() As Boolean
        Get
            Return Me.userSortOrderFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.userSortOrderFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Maps a small tagging record. It links a Note and a TagDefinition, each carried both as a nested
''' object and as a string identifier. It has three nullable value members with Specified flags; the
''' rest are reference types.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class NoteTag
    Inherits sObject

    ''' <summary>
    ''' Paired with createdDateFieldSpecified. Only those two fields decide whether CreatedDate
    ''' appears in outgoing XML.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' The tagged Note as a whole object, next to itemIdField. They are serialized separately and
    ''' can disagree.
    ''' </summary>
    Private itemField As Note

    Private itemIdField As String

    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' The related TagDefinition object. Its property shares the type's name, which Visual Basic
    ''' allows here.
    ''' </summary>
    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As String

    ''' <summary>
    ''' Backs the bracketed [Type] property, which is written as an element named Type.
    ''' </summary>
    Private typeField As String

    ''' <summary>
    ''' Same value-plus-flag contract as CreatedDate in the other classes. The property itself
    ''' performs no checks.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer reads this to decide on output and writes it when the element is found on
    ''' input.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable Boolean, so a received nil element leaves this as Nothing while IsDeletedSpecified
    ''' becomes True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' Leave this False to omit IsDeleted from an outgoing message entirely.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as a nested element named Item holding a Note. Nothing, or a missing value, is
    ''' written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Note
        Get
            Return Me.itemField
        End Get
        Set(ByVal value As Note)
            Me.itemField = value
        End Set
    End Property

    ''' <summary>
    ''' The string identifier for the same relationship as Item. Setting one does not update the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set(ByVal value As String)
            Me.itemIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Property and type share the name TagDefinition. Inside this class the name in As
    ''' TagDefinition still resolves to the type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set(ByVal value As TagDefinition)
            Me.tagDefinitionField = value
        End Set
    End Property

    ''' <summary>
    ''' Identifier counterpart to TagDefinition, with no Specified flag, so it is always written, as
    ''' nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set(ByVal value As String)
            Me.tagDefinitionIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Escaped with brackets because Type is a keyword. It serializes as a Type element and is
    ''' never interpreted by this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
        End Set
    End Property
End Class
