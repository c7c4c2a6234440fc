' Defines six XML-serializable record classes for the enterprise SOAP object namespace, each
' inheriting ValreRex.SF.sObject and holding one record's values in plain get/set properties with
' no logic of their own. Data reaches and leaves them through XmlSerializer: on read it fills
' properties from matching child elements, and on write it emits one element per property, named
' after the property. Value-typed members are Nullable and paired with an XmlIgnore'd Specified
' flag that decides whether the element is written at all, while string and object members are
' written as xsi:nil elements when Nothing. A related record appears twice, as a nested object and
' as a separate Id string, and the two are stored independently. The classes also nest one
' another: VisualforceAccessMetrics holds an ApexPage and VerificationHistory holds a LoginGeo.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' Tag record that points at one WIM_Numbers__c item and one TagDefinition, each held both as a
''' nested object and as an Id string. The XmlType namespace qualifies the type and its child
''' elements when serialized, so it must match the incoming XML or members stay unset after a read.
''' SerializableAttribute opens the private fields to runtime serialization, and DebuggerStepThrough
''' makes the debugger step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WIM_Numbers__Tag
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Holds the record's creation time; stays Nothing on a new instance and after reading XML that
    ''' lacks the element.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False, so a fresh instance writes no CreatedDate element even when
    ''' createdDateField has a value; the serializer sets it True on read when the element is
    ''' present.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested copy of the tagged item, kept apart from itemIdField; nothing here keeps the two in
    ''' agreement, so setting one leaves the other as it was.
    ''' </summary>
    Private itemField As WIM_Numbers__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    ''' <summary>
    ''' Written as the CreatedDate element only while CreatedDateSpecified is True; then a Nothing
    ''' value goes out as an element with xsi:nil because IsNullable is set. Example: Nothing with
    ''' the flag True gives a nil element, and the same value with the flag False gives no element
    ''' at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Assigning here does not touch createdDateFieldSpecified, so code that builds a
            ' record must also set CreatedDateSpecified or the new value is dropped on write.
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself off the wire; XmlSerializer finds it by the Specified name
    ''' suffix and uses it to choose between omitting and writing the CreatedDate element. After a
    ''' read, False means the element was absent from the XML.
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
    ''' Nullable Boolean gives three states, but the difference only reaches the XML with the flag
    ''' set. Example: IsDeleted = False with IsDeletedSpecified left False writes nothing, so the
    ''' receiver cannot tell false from unset.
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
    
    ''' <summary>
    ''' Serialized as a nested Item element built from the WIM_Numbers__c members; reference types
    ''' here have no Specified flag, so Nothing is written as a nil element instead of being
    ''' omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As WIM_Numbers__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String members have no Specified companion and are written even when Nothing, as an element
    ''' with xsi:nil. Renaming the property changes the element name and breaks matching against
    ''' existing XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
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
    ''' Modification stamp from the XML; like the other dates it is emitted only when
    ''' SystemModstampSpecified is True.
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
    ''' Property and type share the name TagDefinition; in the As clause the name binds to the type.
    ''' The nested object is written as a TagDefinition element independently of TagDefinitionId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string with no check against a list of values; whatever text the XML holds is stored
    ''' as is.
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
''' Vote record whose Parent is typed Name and whose creator and last editor are nested User
''' objects, each paired with an Id string. The same rules as the tag record apply: dates and
''' IsDeleted need their Specified flags set to be written, while strings and objects are written as
''' nil when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Vote
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Nested creator record; CreatedById is a separate field and is not derived from this object's
    ''' contents.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Last change time; its flag lastModifiedDateFieldSpecified starts False, so a new value is
    ''' not sent until that flag is set.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Declared with the type Name, so the serializer uses that type's members to write and read
    ''' the Parent element.
    ''' </summary>
    Private parentField As Name
    
    Private parentIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private typeField As String
    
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
            ' A Date stored here reaches the XML only when createdDateFieldSpecified is also True.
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
    
    ''' <summary>
    ''' The last editor as a nested User; on write the whole User object is serialized under
    ''' LastModifiedBy, so its size adds to each Vote.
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
    ''' Nested parent record of type Name; it and ParentId are set independently, so code that
    ''' changes the parent must update both to keep them consistent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Name
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id string of the parent; written as a nil element when Nothing, unlike the date members,
    ''' which are left out while their flags are False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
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
    ''' Vote kind as free text; no value list is enforced here.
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
''' Daily view counts for one page, holding the page both as a nested ApexPage, defined later in
''' this file, and as ApexPageId. Reading a metrics record can therefore build a full ApexPage
''' object, including its SetupEntityAccessItems result, under the ApexPage element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class VisualforceAccessMetrics
    Inherits ValreRex.SF.sObject
    
    Private apexPageField As ApexPage
    
    Private apexPageIdField As String
    
    ''' <summary>
    ''' Count as Nullable Integer; an XML value outside the Int32 range makes
    ''' XmlSerializer.Deserialize fail with an InvalidOperationException rather than store a clipped
    ''' number.
    ''' </summary>
    Private dailyPageViewCountField As System.Nullable(Of Integer)
    
    Private dailyPageViewCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Day of the metrics; the DataType on MetricsDate limits it to a calendar day on the wire.
    ''' </summary>
    Private metricsDateField As System.Nullable(Of Date)
    
    Private metricsDateFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexPage() As ApexPage
        Get
            Return Me.apexPageField
        End Get
        Set
            ' ApexPage is a class, so this keeps the caller's instance; later edits to that page
            ' change what this record serializes.
            Me.apexPageField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApexPageId() As String
        Get
            Return Me.apexPageIdField
        End Get
        Set
            Me.apexPageIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: DailyPageViewCount = 0 with DailyPageViewCountSpecified False writes no element, so
    ''' a zero count must have its flag set to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DailyPageViewCount() As System.Nullable(Of Integer)
        Get
            Return Me.dailyPageViewCountField
        End Get
        Set
            Me.dailyPageViewCountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DailyPageViewCountSpecified() As Boolean
        Get
            Return Me.dailyPageViewCountFieldSpecified
        End Get
        Set
            Me.dailyPageViewCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date maps the value to xs:date, so only the date part is written. Example: a value
    ''' at 14:30 goes out as that day alone and reads back at midnight, losing the time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property MetricsDate() As System.Nullable(Of Date)
        Get
            Return Me.metricsDateField
        End Get
        Set
            Me.metricsDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MetricsDateSpecified() As Boolean
        Get
            Return Me.metricsDateFieldSpecified
        End Get
        Set
            Me.metricsDateFieldSpecified = value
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
End Class

''' <summary>
''' Page definition record: markup, controller settings, API version, audit users and a nested
''' QueryResult of access items. Referenced by VisualforceAccessMetrics in this file; like the other
''' classes it does no checks of its own on the values it stores.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ApexPage
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Stored as Nullable Double; XmlSerializer writes doubles in a culture-independent form, so
    ''' 45.0 goes out as 45 and reads back as 45.0 whatever the current culture.
    ''' </summary>
    Private apiVersionField As System.Nullable(Of Double)
    
    Private apiVersionFieldSpecified As Boolean
    
    ''' <summary>
    ''' Controller key and type are separate strings with no link enforced between them.
    ''' </summary>
    Private controllerKeyField As String
    
    Private controllerTypeField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private isAvailableInTouchField As System.Nullable(Of Boolean)
    
    Private isAvailableInTouchFieldSpecified As Boolean
    
    Private isConfirmationTokenRequiredField As System.Nullable(Of Boolean)
    
    Private isConfirmationTokenRequiredFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Page source as one string; the serializer escapes characters such as &lt; and &amp; when
    ''' writing, so the markup travels as text content and is unescaped on read rather than parsed
    ''' as child elements.
    ''' </summary>
    Private markupField As String
    
    Private masterLabelField As String
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' Child collection held as a QueryResult; written as one nested element, or nil when Nothing,
    ''' not as a list of items directly under the page.
    ''' </summary>
    Private setupEntityAccessItemsField As QueryResult
    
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
    
    ''' <summary>
    ''' CreatedBy and CreatedById are independent; reading XML fills whichever elements are present,
    ''' so one may be set while the other is Nothing.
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
    
    ''' <summary>
    ''' Nullable Boolean with a Specified flag; as with IsDeleted, a False value is only sent when
    ''' IsAvailableInTouchSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAvailableInTouch() As System.Nullable(Of Boolean)
        Get
            Return Me.isAvailableInTouchField
        End Get
        Set
            Me.isAvailableInTouchField = value
        End Set
    End Property
    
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
    ''' Same three-state pattern: Nothing with the flag True is written as nil, and any value with
    ''' the flag False is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsConfirmationTokenRequired() As System.Nullable(Of Boolean)
        Get
            Return Me.isConfirmationTokenRequiredField
        End Get
        Set
            Me.isConfirmationTokenRequiredField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsConfirmationTokenRequiredSpecified() As Boolean
        Get
            Return Me.isConfirmationTokenRequiredFieldSpecified
        End Get
        Set
            Me.isConfirmationTokenRequiredFieldSpecified = value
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
    ''' The whole page source is held in memory as one string and written inline in the record's
    ''' XML.
    ''' </summary>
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
    ''' Prefix string written like the other strings: nil when Nothing.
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
    
    ''' <summary>
    ''' Renaming or retyping this property makes the SetupEntityAccessItems element stop matching,
    ''' leaving the collection Nothing after reading.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SetupEntityAccessItems() As QueryResult
        Get
            Return Me.setupEntityAccessItemsField
        End Get
        Set
            Me.setupEntityAccessItemsField = value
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
    ''' Like the other flags it starts False on a new instance, so SystemModstamp is not written
    ''' until this is set.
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
''' Identity verification event linking to a user, a LoginGeo (defined below), a login history
''' record and a ConnectedApplication resource, each as a nested object plus an Id string. Numeric
''' and date members such as EventGroup and VerificationTime follow the Specified-flag rule, while
''' text members such as Activity, Status and SourceIp are written as nil when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class VerificationHistory
    Inherits ValreRex.SF.sObject
    
    Private activityField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Group number as Nullable Integer; it reaches the XML only with eventGroupFieldSpecified
    ''' True, and values beyond Int32 fail on read.
    ''' </summary>
    Private eventGroupField As System.Nullable(Of Integer)
    
    Private eventGroupFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested location record of the LoginGeo class below; its own dates and coordinates carry
    ''' their own Specified flags, which the flags here do not affect.
    ''' </summary>
    Private loginGeoField As LoginGeo
    
    Private loginGeoIdField As String
    
    Private loginHistoryField As LoginHistory
    
    Private loginHistoryIdField As String
    
    Private policyField As String
    
    Private remarksField As String
    
    ''' <summary>
    ''' Field named resource but typed ConnectedApplication; the Resource element is written from
    ''' that type's members.
    ''' </summary>
    Private resourceField As ConnectedApplication
    
    Private resourceIdField As String
    
    ''' <summary>
    ''' Source address kept as plain text; nothing here parses or validates it.
    ''' </summary>
    Private sourceIpField As String
    
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userField As User
    
    Private userIdField As String
    
    Private verificationMethodField As String
    
    ''' <summary>
    ''' Time of the verification; Nothing until set or read, and written only with
    ''' verificationTimeFieldSpecified True.
    ''' </summary>
    Private verificationTimeField As System.Nullable(Of Date)
    
    Private verificationTimeFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Activity() As String
        Get
            Return Me.activityField
        End Get
        Set
            Me.activityField = value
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
    ''' Example: EventGroup = 3 with EventGroupSpecified True writes the element holding 3; with the
    ''' flag left False the element is omitted even though the value is 3.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventGroup() As System.Nullable(Of Integer)
        Get
            Return Me.eventGroupField
        End Get
        Set
            Me.eventGroupField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EventGroupSpecified() As Boolean
        Get
            Return Me.eventGroupFieldSpecified
        End Get
        Set
            Me.eventGroupFieldSpecified = value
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
    Public Property LoginGeo() As LoginGeo
        Get
            Return Me.loginGeoField
        End Get
        Set
            ' LoginGeo is a class defined in this file, so this stores the same instance the
            ' caller holds; later changes to it show up when this record is serialized.
            Me.loginGeoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginGeoId() As String
        Get
            Return Me.loginGeoIdField
        End Get
        Set
            Me.loginGeoIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginHistory() As LoginHistory
        Get
            Return Me.loginHistoryField
        End Get
        Set
            Me.loginHistoryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginHistoryId() As String
        Get
            Return Me.loginHistoryIdField
        End Get
        Set
            Me.loginHistoryIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Policy() As String
        Get
            Return Me.policyField
        End Get
        Set
            Me.policyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Remarks() As String
        Get
            Return Me.remarksField
        End Get
        Set
            Me.remarksField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name comes from the property, Resource, not from the ConnectedApplication type
    ''' name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Resource() As ConnectedApplication
        Get
            Return Me.resourceField
        End Get
        Set
            Me.resourceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ResourceId() As String
        Get
            Return Me.resourceIdField
        End Get
        Set
            Me.resourceIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceIp() As String
        Get
            Return Me.sourceIpField
        End Get
        Set
            Me.sourceIpField = value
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
    ''' Property named User with type User; in the As clause the name binds to the type, and UserId
    ''' below is set separately.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VerificationMethod() As String
        Get
            Return Me.verificationMethodField
        End Get
        Set
            Me.verificationMethodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VerificationTime() As System.Nullable(Of Date)
        Get
            Return Me.verificationTimeField
        End Get
        Set
            Me.verificationTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serializer sets this True on read when a VerificationTime element is present; callers
    ''' setting VerificationTime must set it themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VerificationTimeSpecified() As Boolean
        Get
            Return Me.verificationTimeFieldSpecified
        End Get
        Set
            Me.verificationTimeFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Geographic data attached to a login: city, country, ISO code, postal code, subdivision and
''' coordinates, plus audit users and dates. Used by VerificationHistory above; the coordinates and
''' LoginTime are Nullable with Specified flags, so each must be flagged to be written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class LoginGeo
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' City, country and the other place strings are stored as given with no cross-check between
    ''' them.
    ''' </summary>
    Private cityField As String
    
    Private countryField As String
    
    Private countryIsoField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' No range check: a latitude of 200 is stored and written unchanged.
    ''' </summary>
    Private latitudeField As System.Nullable(Of Double)
    
    Private latitudeFieldSpecified As Boolean
    
    Private loginTimeField As System.Nullable(Of Date)
    
    Private loginTimeFieldSpecified As Boolean
    
    Private longitudeField As System.Nullable(Of Double)
    
    Private longitudeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as a string, so a postal code such as 01234 keeps its leading zero on the wire.
    ''' </summary>
    Private postalCodeField As String
    
    Private subdivisionField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryIso() As String
        Get
            Return Me.countryIsoField
        End Get
        Set
            Me.countryIsoField = value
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
    
    ''' <summary>
    ''' Latitude and Longitude have separate flags; setting LatitudeSpecified alone writes a
    ''' latitude with no longitude, and nothing here makes them travel together.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Latitude() As System.Nullable(Of Double)
        Get
            Return Me.latitudeField
        End Get
        Set
            Me.latitudeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LatitudeSpecified() As Boolean
        Get
            Return Me.latitudeFieldSpecified
        End Get
        Set
            Me.latitudeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Login moment as Nullable Date; omitted unless LoginTimeSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginTime() As System.Nullable(Of Date)
        Get
            Return Me.loginTimeField
        End Get
        Set
            Me.loginTimeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LoginTimeSpecified() As Boolean
        Get
            Return Me.loginTimeFieldSpecified
        End Get
        Set
            Me.loginTimeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Longitude() As System.Nullable(Of Double)
        Get
            Return Me.longitudeField
        End Get
        Set
            Me.longitudeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LongitudeSpecified() As Boolean
        Get
            Return Me.longitudeFieldSpecified
        End Get
        Set
            Me.longitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subdivision() As String
        Get
            Return Me.subdivisionField
        End Get
        Set
            Me.subdivisionField = value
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
    ''' Starts False like the other flags; the serializer sets it True when it reads a
    ''' SystemModstamp element.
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
