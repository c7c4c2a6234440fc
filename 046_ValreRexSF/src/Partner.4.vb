' Defines data-holder classes that XmlSerializer maps to and from elements in the
' urn:sobject.enterprise.soap.sforce.com namespace, each extending sObject. Each class keeps one
' private backing field per element and exposes it through a plain get/set property with no
' validation, conversion or side effects. Value-type members are Nullable and paired with an
' XmlIgnore'd Specified flag: the serializer writes the element only when the flag is True, and it
' sets the flag when it reads the element, so callers building a request must set both.
' Relationship members come in pairs, a nested object and a string id, held in separate fields
' that nothing here keeps consistent. ChatterExtensionLocalization.Parent and
' ChatterExtensionConfig.ChatterExtension both hold a ChatterExtension, and
' ChatterExtension.Localization holds a QueryResult.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' XmlType gives no TypeName, so the class name itself becomes the XML type name in the sobject
''' namespace. Renaming the class therefore changes what is written on the wire and what is matched
''' on reading.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Cockpit_Zahlen__History
    Inherits sObject
    
    ''' <summary>
    ''' Creator as a nested Name object. It is independent of createdByIdField, so assigning one
    ''' leaves the other as it was, and the two can disagree.
    ''' </summary>
    Private createdByField As Name
    
    ''' <summary>
    ''' Creator id as plain text. No format or length check is made, so any string, including an
    ''' empty one, is stored and serialized as given.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so the three states can be told apart: absent (flag False), present but nil (flag
    ''' True, value Nothing), or a real timestamp.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    ''' <summary>
    ''' Stays False until the serializer reads a CreatedDate element or a caller sets it. While it
    ''' is False, CreatedDate is left out of the output whatever it holds.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as Object, so XmlSerializer writes the value with an xsi:type attribute and picks the
    ''' runtime type from that attribute on reading. Readers must check the actual type, for example
    ''' with TypeOf, before casting.
    ''' </summary>
    Private newValueField As Object
    
    ''' <summary>
    ''' Same Object typing as newValueField. The before and after values may arrive as different
    ''' runtime types, so they should not be compared without checking both types first.
    ''' </summary>
    Private oldValueField As Object
    
    ''' <summary>
    ''' The related record as a nested Cockpit_Zahlen__c. parentIdField carries the id separately,
    ''' and nothing here copies the id out of this object.
    ''' </summary>
    Private parentField As Cockpit_Zahlen__c
    
    Private parentIdField As String
    
    ''' <summary>
    ''' IsNullable True makes a Nothing value serialize as an element marked xsi:nil="true" instead
    ''' of being dropped. A reader therefore sees an explicit nil rather than a missing element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
    ''' Example: with CreatedDate set to a date and CreatedDateSpecified False, no element is
    ''' written. With CreatedDateSpecified True and CreatedDate Nothing, a nil element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself off the wire. XmlSerializer pairs it with CreatedDate by the
    ''' Specified suffix, so renaming either property silently breaks the pairing.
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
    ''' Example: Field = Nothing writes an element with xsi:nil="true", while Field = "" writes an
    ''' empty element without nil. A reader can tell the two apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After reading, IsDeleted Nothing with IsDeletedSpecified True means the element came back as
    ''' nil. With IsDeletedSpecified False it means the element was absent.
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
    ''' This flag must be set to True alongside IsDeleted when sending. Setting IsDeleted = False
    ''' alone sends nothing, not False.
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
    
    ''' <summary>
    ''' Accepts any object. Whatever is assigned must be a type XmlSerializer can write as Object,
    ''' or serialization of the whole instance fails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting Parent does not update ParentId, and the reverse is also true. A caller sending a
    ''' reference by id sets ParentId and can leave Parent as Nothing, which is then written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Cockpit_Zahlen__c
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
End Class

''' <summary>
''' Shares the History type's property shape: plain accessors, nullable value types with Specified
''' flags, and an object-plus-id pair for the related user.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ClientBrowser
    Inherits sObject
    
    ''' <summary>
    ''' Same three-state rule as other nullable dates: it is written only when
    ''' createdDateFieldSpecified is True, and as nil if the value is Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored verbatim with no trimming or length limit. Text that is long or contains markup
    ''' characters is escaped by the XML writer, not by this class.
    ''' </summary>
    Private fullUserAgentField As String
    
    ''' <summary>
    ''' Independent of createdDateField. No ordering between the two timestamps is enforced, so
    ''' LastUpdate may be earlier than CreatedDate.
    ''' </summary>
    Private lastUpdateField As System.Nullable(Of System.DateTime)
    
    ''' <summary>
    ''' Paired with LastUpdate by name. It is False on a fresh instance, so a newly built object
    ''' omits LastUpdate until this is set.
    ''' </summary>
    Private lastUpdateFieldSpecified As Boolean
    
    Private proxyInfoField As String
    
    ''' <summary>
    ''' Related user as a nested User object. The matching id lives in usersIdField, and the two are
    ''' assigned separately.
    ''' </summary>
    Private usersField As User
    
    Private usersIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property FullUserAgent() As String
        Get
            Return Me.fullUserAgentField
        End Get
        Set
            Me.fullUserAgentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: LastUpdate = a date with LastUpdateSpecified = True writes the element. Leaving the
    ''' flag False drops it even though the value is stored.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastUpdate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.lastUpdateField
        End Get
        Set
            Me.lastUpdateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastUpdateSpecified() As Boolean
        Get
            Return Me.lastUpdateFieldSpecified
        End Get
        Set
            Me.lastUpdateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProxyInfo() As String
        Get
            Return Me.proxyInfoField
        End Get
        Set
            Me.proxyInfoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored reference itself, so changes made through the returned User are seen by
    ''' every holder of this instance.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Users() As User
        Get
            Return Me.usersField
        End Get
        Set
            Me.usersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UsersId() As String
        Get
            Return Me.usersIdField
        End Get
        Set
            Me.usersIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds the same audit members as ChatterExtension, but its CreatedBy and LastModifiedBy are User
''' objects, unlike the Name-typed CreatedBy in Cockpit_Zahlen__History.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChatterExtensionLocalization
    Inherits sObject
    
    ''' <summary>
    ''' A User here, not a Name as in Cockpit_Zahlen__History. A creator object cannot be moved
    ''' between the two classes without conversion.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text with no check against any list. Whatever string is set is sent unchanged.
    ''' </summary>
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Serialized only while lastModifiedDateFieldSpecified is True. A value kept with the flag
    ''' False never leaves the object.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' Points at the owning ChatterExtension. That object's Localization is a separate QueryResult,
    ''' and setting Parent here does not add this instance to it.
    ''' </summary>
    Private parentField As ChatterExtension
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Third timestamp next to the created and last-modified dates. No relation among the three is
    ''' enforced.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' A String, whereas ChatterAnswersReputationLevel.Value is a nullable Integer. The two cannot
    ''' be handled through one shared type.
    ''' </summary>
    Private valueField As String
    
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: LastModifiedBy = Nothing is written as a nil element, because IsNullable is True
    ''' and reference types need no Specified flag.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Without this flag set to True, LastModifiedDate is omitted on send. It is set to True on
    ''' read only when the element appears.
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
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same type as ChatterExtensionConfig.ChatterExtension, so one ChatterExtension instance can
    ''' be shared by reference between a localization and a config.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As ChatterExtension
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
    ''' Follows the Specified rule. A Nothing value with SystemModstampSpecified True is written as
    ''' nil, not as a default date.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' The largest class here. It mixes plain strings, nullable flags with Specified partners,
''' object-plus-id pairs for the audit users and the icon, and a QueryResult for Localization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChatterExtension
    Inherits sObject
    
    ''' <summary>
    ''' Plain string with no parsing. Whether it holds an enumeration name or an id is not checked
    ''' here.
    ''' </summary>
    Private compositionComponentEnumOrIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private developerNameField As String
    
    Private extensionNameField As String
    
    Private headerTextField As String
    
    Private hoverTextField As String
    
    ''' <summary>
    ''' Icon as a nested ContentAsset object, with its id in iconIdField. Both are stored and
    ''' serialized on their own.
    ''' </summary>
    Private iconField As ContentAsset
    
    Private iconIdField As String
    
    ''' <summary>
    ''' Nullable Boolean with a Specified partner, as elsewhere. False is sent only when
    ''' isDeletedFieldSpecified is True.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Separate from isDeletedField. Each has its own Specified flag, so one can be sent while the
    ''' other is omitted.
    ''' </summary>
    Private isProtectedField As System.Nullable(Of Boolean)
    
    Private isProtectedFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Related items are wrapped in a QueryResult rather than an array. This class reads nothing
    ''' from it, and it is serialized as nil when Nothing.
    ''' </summary>
    Private localizationField As QueryResult
    
    Private masterLabelField As String
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' Same untyped string handling as compositionComponentEnumOrIdField. The two are not compared
    ''' or linked.
    ''' </summary>
    Private renderComponentEnumOrIdField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string, so any value round-trips without validation against a fixed set.
    ''' </summary>
    Private typeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CompositionComponentEnumOrId() As String
        Get
            Return Me.compositionComponentEnumOrIdField
        End Get
        Set
            Me.compositionComponentEnumOrIdField = value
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExtensionName() As String
        Get
            Return Me.extensionNameField
        End Get
        Set
            Me.extensionNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HeaderText() As String
        Get
            Return Me.headerTextField
        End Get
        Set
            Me.headerTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HoverText() As String
        Get
            Return Me.hoverTextField
        End Get
        Set
            Me.hoverTextField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Replacing Icon leaves IconId holding the old id until it is changed too. A caller updating
    ''' the icon must keep both in step.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Icon() As ContentAsset
        Get
            Return Me.iconField
        End Get
        Set
            Me.iconField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IconId() As String
        Get
            Return Me.iconIdField
        End Get
        Set
            Me.iconIdField = value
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
    
    ''' <summary>
    ''' Example: IsProtected = True with IsProtectedSpecified False sends nothing. Both must be set
    ''' to send True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsProtected() As System.Nullable(Of Boolean)
        Get
            Return Me.isProtectedField
        End Get
        Set
            Me.isProtectedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsProtectedSpecified() As Boolean
        Get
            Return Me.isProtectedFieldSpecified
        End Get
        Set
            Me.isProtectedFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    ''' Example: when Localization is Nothing, a nil Localization element is written. To leave the
    ''' element out entirely, the caller cannot use a flag, because reference types here have none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Localization() As QueryResult
        Get
            Return Me.localizationField
        End Get
        Set
            Me.localizationField = value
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
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setter stores the string as given. An empty string and Nothing serialize differently: as an
    ''' empty element and as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RenderComponentEnumOrId() As String
        Get
            Return Me.renderComponentEnumOrIdField
        End Get
        Set
            Me.renderComponentEnumOrIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
    ''' Type is a string property, so an unrecognised type value is accepted here and passed through
    ''' unchanged.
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

''' <summary>
''' Links a ChatterExtension to a Network and adds two permission flags and a position. Every one of
''' these value members needs its Specified flag set to be sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChatterExtensionConfig
    Inherits sObject
    
    ''' <summary>
    ''' Nullable Boolean. Nothing, True and False are each kept, and each is written only while
    ''' canCreateFieldSpecified is True.
    ''' </summary>
    Private canCreateField As System.Nullable(Of Boolean)
    
    Private canCreateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Independent of canCreateField. No rule here ties reading to creating, so any combination can
    ''' be stored and sent.
    ''' </summary>
    Private canReadField As System.Nullable(Of Boolean)
    
    Private canReadFieldSpecified As Boolean
    
    ''' <summary>
    ''' The extension as a nested object, with its id held apart in chatterExtensionIdField. Nothing
    ''' copies the id between the two.
    ''' </summary>
    Private chatterExtensionField As ChatterExtension
    
    Private chatterExtensionIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Network as a nested object, with its id in networkIdField. These fields are set
    ''' independently of each other.
    ''' </summary>
    Private networkField As Network
    
    Private networkIdField As String
    
    ''' <summary>
    ''' Nullable Integer with no range check. Negative numbers and zero are stored and sent as
    ''' given.
    ''' </summary>
    Private positionField As System.Nullable(Of Integer)
    
    Private positionFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanCreate() As System.Nullable(Of Boolean)
        Get
            Return Me.canCreateField
        End Get
        Set
            Me.canCreateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CanCreateSpecified() As Boolean
        Get
            Return Me.canCreateFieldSpecified
        End Get
        Set
            Me.canCreateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanRead() As System.Nullable(Of Boolean)
        Get
            Return Me.canReadField
        End Get
        Set
            Me.canReadField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CanReadSpecified() As Boolean
        Get
            Return Me.canReadFieldSpecified
        End Get
        Set
            Me.canReadFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChatterExtension() As ChatterExtension
        Get
            Return Me.chatterExtensionField
        End Get
        Set
            Me.chatterExtensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChatterExtensionId() As String
        Get
            Return Me.chatterExtensionIdField
        End Get
        Set
            Me.chatterExtensionIdField = value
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set
            Me.networkField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Position = 0 with PositionSpecified True writes 0. With PositionSpecified False
    ''' nothing is written, so 0 and "not given" stay distinct.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Position() As System.Nullable(Of Integer)
        Get
            Return Me.positionField
        End Get
        Set
            Me.positionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set by the serializer on read when a Position element is present, including a nil one. Check
    ''' it before treating Position Nothing as absent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PositionSpecified() As Boolean
        Get
            Return Me.positionFieldSpecified
        End Get
        Set
            Me.positionFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
End Class

''' <summary>
''' Links a Community to a named level with an integer Value. It carries the usual audit users,
''' dates and Specified flags.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChatterAnswersReputationLevel
    Inherits sObject
    
    ''' <summary>
    ''' Community as a nested object, with its id in communityIdField. The two are assigned
    ''' separately and may disagree.
    ''' </summary>
    Private communityField As Community
    
    Private communityIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string with no uniqueness or emptiness check. Duplicates across instances are not
    ''' detected here.
    ''' </summary>
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Integer, unlike the String Value of ChatterExtensionLocalization. It is sent only
    ''' while valueFieldSpecified is True.
    ''' </summary>
    Private valueField As System.Nullable(Of Integer)
    
    Private valueFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Community() As Community
        Get
            Return Me.communityField
        End Get
        Set
            Me.communityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommunityId() As String
        Get
            Return Me.communityIdField
        End Get
        Set
            Me.communityIdField = value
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
    ''' Example: Value = 250 with ValueSpecified False is dropped on send. Setting ValueSpecified
    ''' True writes 250, and a Nothing value is then written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Value() As System.Nullable(Of Integer)
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ValueSpecified() As Boolean
        Get
            Return Me.valueFieldSpecified
        End Get
        Set
            Me.valueFieldSpecified = value
        End Set
    End Property
End Class
