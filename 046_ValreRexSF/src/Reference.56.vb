' Defines five record classes that carry data for an XML web service, each deriving from sObject,
' and maps them with XmlSerializer to elements in one shared XML namespace. Every class keeps each
' value in a private field and exposes it through a property whose getter and setter only read or
' write that field, so no validation, conversion or cross-field update happens here.
' Reference-typed values are written as nil elements when Nothing. Each nullable Date, Double or
' Boolean value is paired with an ignored Boolean Specified property, and the serializer reads
' that property to decide whether the element appears at all. Code that fills these objects for
' sending must set both the value and its Specified flag, while the serializer sets the flag
' itself when it reads a message.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' These attributes allow runtime serialization, make the debugger step over the trivial accessors,
''' and put the XML type in the same namespace as the other four classes. XmlTypeAttribute sets only
''' the namespace, so the XML type name is taken from the class name and renaming the class changes
''' it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ApexTestQueueItem
    Inherits sObject

    ''' <summary>
    ''' Holds the related ApexClass object, stored apart from apexClassIdField. Neither property
    ''' updates the other, so callers must keep the object and the identifier string consistent.
    ''' </summary>
    Private apexClassField As ApexClass

    Private apexClassIdField As String

    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' createdDateField and createdDateFieldSpecified work as a pair. For example, setting
    ''' CreatedDate to a date while CreatedDateSpecified stays False leaves the CreatedDate element
    ''' out of the serialized XML entirely.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private extendedStatusField As String

    Private parentJobIdField As String

    ''' <summary>
    ''' Status and extendedStatusField are plain strings; nothing in this class restricts them to a
    ''' fixed set of values or keeps the two in step.
    ''' </summary>
    Private statusField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private testRunResultIdField As String

    ''' <summary>
    ''' IsNullable:=true makes a Nothing ApexClass serialize as an element marked xsi:nil instead of
    ''' being dropped, so the receiver sees an explicit null.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexClass() As ApexClass
        Get
            Return Me.apexClassField
        End Get
        Set
            Me.apexClassField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexClassId() As String
        Get
            Return Me.apexClassIdField
        End Get
        Set
            Me.apexClassIdField = value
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

    ''' <summary>
    ''' Assigning Nothing here does not clear CreatedDateSpecified. If that flag is still True, the
    ''' serializer writes a nil CreatedDate element rather than omitting it.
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
    ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer pairs it with CreatedDate
    ''' through the Specified name suffix: it reads the flag when writing and sets it to True when
    ''' it reads the element.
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
    Public Property ExtendedStatus() As String
        Get
            Return Me.extendedStatusField
        End Get
        Set
            Me.extendedStatusField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentJobId() As String
        Get
            Return Me.parentJobIdField
        End Get
        Set
            Me.parentJobIdField = value
        End Set
    End Property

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
    ''' Same pattern as CreatedDate. The timestamp is emitted only when SystemModstampSpecified is
    ''' True, whatever value this property holds.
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
    ''' After deserialization, a False value here means the message had no SystemModstamp element.
    ''' It lets callers tell an absent timestamp from a default one.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TestRunResultId() As String
        Get
            Return Me.testRunResultIdField
        End Get
        Set
            Me.testRunResultIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Only ApiVersion and IsAvailableInTouch use the Specified flag pattern in this class. Every other
''' value is a String, emitted as a nil element when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ApexPageInfo
    Inherits sObject

    Private apexPageIdField As String

    ''' <summary>
    ''' ApiVersion is a Nullable(Of Double) and is written only when apiVersionFieldSpecified is
    ''' True. A value left at Nothing with the flag False produces no element.
    ''' </summary>
    Private apiVersionField As System.Nullable(Of Double)

    Private apiVersionFieldSpecified As Boolean

    Private descriptionField As String

    Private durableIdField As String

    ''' <summary>
    ''' IsAvailableInTouch has three outcomes on the wire. With the flag False the element is
    ''' omitted. With the flag True and a True or False value, that value is written. With the flag
    ''' True and Nothing, a nil element is written.
    ''' </summary>
    Private isAvailableInTouchField As System.Nullable(Of Boolean)

    Private isAvailableInTouchFieldSpecified As Boolean

    ''' <summary>
    ''' Declared as String, not Boolean, so whatever text the message carries is kept unparsed and
    ''' there is no Specified companion.
    ''' </summary>
    Private isShowHeaderField As String

    Private masterLabelField As String

    Private nameField As String

    Private nameSpacePrefixField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexPageId() As String
        Get
            Return Me.apexPageIdField
        End Get
        Set
            Me.apexPageIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiVersion() As System.Nullable(Of Double)
        Get
            Return Me.apiVersionField
        End Get
        Set
            Me.apiVersionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ApiVersionSpecified() As Boolean
        Get
            Return Me.apiVersionFieldSpecified
        End Get
        Set
            Me.apiVersionFieldSpecified = value
        End Set
    End Property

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
    Public Property DurableId() As String
        Get
            Return Me.durableIdField
        End Get
        Set
            Me.durableIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAvailableInTouch() As System.Nullable(Of Boolean)
        Get
            Return Me.isAvailableInTouchField
        End Get
        Set
            Me.isAvailableInTouchField = value
        End Set
    End Property

    ''' <summary>
    ''' Set this to True together with IsAvailableInTouch when sending. Setting only the value
    ''' leaves the element out of the request.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAvailableInTouchSpecified() As Boolean
        Get
            Return Me.isAvailableInTouchFieldSpecified
        End Get
        Set
            Me.isAvailableInTouchFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Because this is a String, callers comparing it to a Boolean must parse it themselves; this
    ''' property does no conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsShowHeader() As String
        Get
            Return Me.isShowHeaderField
        End Get
        Set
            Me.isShowHeaderField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property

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
    ''' With no ElementName given, the element name comes from the property name, so this serializes
    ''' as NameSpacePrefix while ApexComponent's NamespacePrefix uses different casing. Renaming
    ''' either property changes what the serializer reads and writes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NameSpacePrefix() As String
        Get
            Return Me.nameSpacePrefixField
        End Get
        Set
            Me.nameSpacePrefixField = value
        End Set
    End Property
End Class

''' <summary>
''' This class stores three related users, each as a User object plus a separate identifier string,
''' and four flag-guarded nullable values: CreatedDate, IsDeleted, LastModifiedDate and
''' SystemModstamp.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ApexEmailNotification
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private emailField As String

    ''' <summary>
    ''' Because this is Nullable(Of Boolean), it stays Nothing when the element is absent, so an
    ''' unknown deletion state is not confused with False.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' userField and userIdField are independent. Assigning a User object does not fill UserId, and
    ''' the reverse is also true.
    ''' </summary>
    Private userField As User

    Private userIdField As String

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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property

    ''' <summary>
    ''' The value is written only when IsDeletedSpecified is True. Setting IsDeleted to False
    ''' without the flag sends nothing.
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

    ''' <summary>
    ''' LastModifiedDate and CreatedDate each have their own flag. Setting one flag has no effect on
    ''' whether the other date is written.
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
    ''' The element is named User after this property. The matching type name does not affect
    ''' serialization, but renaming the property would.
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
End Class

''' <summary>
''' This class holds the most values of any class in this file, including free-text Markup and the
''' controller details as strings. ApiVersion, CreatedDate, LastModifiedDate and SystemModstamp are
''' the flag-guarded values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ApexComponent
    Inherits sObject

    ''' <summary>
    ''' Paired with apiVersionFieldSpecified. A deserialized ApexComponent whose message lacked
    ''' ApiVersion has this field as Nothing and the flag as False.
    ''' </summary>
    Private apiVersionField As System.Nullable(Of Double)

    Private apiVersionFieldSpecified As Boolean

    ''' <summary>
    ''' Both controller values are kept as strings, with no check that they agree with each other or
    ''' with Markup.
    ''' </summary>
    Private controllerKeyField As String

    Private controllerTypeField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private descriptionField As String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Stored and returned as one string with no escaping here. When writing, XmlSerializer escapes
    ''' characters such as &lt; and &amp;, so markup text travels as character data rather than as
    ''' nested XML.
    ''' </summary>
    Private markupField As String

    Private masterLabelField As String

    Private nameField As String

    Private namespacePrefixField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiVersion() As System.Nullable(Of Double)
        Get
            Return Me.apiVersionField
        End Get
        Set
            Me.apiVersionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ApiVersionSpecified() As Boolean
        Get
            Return Me.apiVersionFieldSpecified
        End Get
        Set
            Me.apiVersionFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ControllerKey() As String
        Get
            Return Me.controllerKeyField
        End Get
        Set
            Me.controllerKeyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ControllerType() As String
        Get
            Return Me.controllerTypeField
        End Get
        Set
            Me.controllerTypeField = value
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

    ''' <summary>
    ''' If a caller copies CreatedDate from another record, the Specified flag must be copied too,
    ''' or the date is silently left out when sending.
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    Public Property Markup() As String
        Get
            Return Me.markupField
        End Get
        Set
            Me.markupField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property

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
    ''' Uses the casing NamespacePrefix, which is also the element name on the wire, and differs
    ''' from ApexPageInfo's NameSpacePrefix.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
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
    ''' This flag and the other three Specified flags in this class are ordinary Boolean fields that
    ''' default to False. A newly created ApexComponent therefore sends none of its nullable values
    ''' until the flags are set.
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
End Class

''' <summary>
''' This class has no CreatedBy, CreatedDate or SystemModstamp properties. LastModifiedDate is its
''' only timestamp, and IsDeleted its only flag-guarded Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AgentWorkShare
    Inherits sObject

    ''' <summary>
    ''' Kept as free text; nothing here limits it to particular access levels.
    ''' </summary>
    Private accessLevelField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Typed AgentWork. ParentId is stored separately and is never derived from this object.
    ''' </summary>
    Private parentField As AgentWork

    Private parentIdField As String

    Private rowCauseField As String

    ''' <summary>
    ''' Typed Name rather than User, unlike the user references in the other classes.
    ''' userOrGroupIdField is kept separately and is not filled from it.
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
    ''' IsDeleted is sent only when IsDeletedSpecified is True. When it is read from a message, the
    ''' flag shows whether the element was present.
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
    ''' Must be True for LastModifiedDate to be serialized. Deserialization sets it only when the
    ''' element is present.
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
    Public Property Parent() As AgentWork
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
    ''' RowCause is a plain string, stored without interpretation.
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

    ''' <summary>
    ''' IsNullable:=true writes a nil UserOrGroup element when this is Nothing, rather than omitting
    ''' it.
    ''' </summary>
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
    ''' The last property of the class. Like every string property here, a Nothing value produces a
    ''' nil element instead of an absent one.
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
