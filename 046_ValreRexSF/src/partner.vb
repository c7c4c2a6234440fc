' Defines two serializable data records whose properties map one-to-one onto XML elements in the
' namespace named on each type; neither record does anything beyond storing what it is given. Each
' value-typed member is a Nullable backed by a private field and paired with a Boolean property
' named after it plus Specified. XmlSerializer reads that flag to decide whether to write the
' element at all, so callers must set the flag along with the value. String and object-reference
' members have no flag and are always written, appearing as nil elements when Nothing.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization



''' <summary>
''' XmlType binds the type to this namespace so element names and types line up with the schema the
''' serializer is given. DebuggerStepThrough makes the debugger step over every accessor below, and
''' Serializable lets the runtime formatters copy instances too. No member checks another:
''' CreatedById and CreatedBy, or LastModifiedById and LastModifiedBy, are stored independently, so
''' setting one never fills in or clears its partner.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.SerializableAttribute()>  _
Public Class TenantUsageEntitlement
    Inherits sObject
    
    ''' <summary>
    ''' Holds only the number. Whether it reaches the XML is decided by amountUsedFieldSpecified,
    ''' not by whether this is Nothing.
    ''' </summary>
    Private amountUsedField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Starts as False, so a newly constructed record writes no AmountUsed element until a caller
    ''' sets the flag.
    ''' </summary>
    Private amountUsedFieldSpecified As Boolean
    
    Private createdByField As User
    
    ''' <summary>
    ''' Kept apart from createdByField. An instance may carry the id, the nested User, both or
    ''' neither, and nothing here keeps them consistent.
    ''' </summary>
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currentAmountAllowedField As System.Nullable(Of Double)
    
    Private currentAmountAllowedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as xs:date through the DataType on EndDate, so only the day part of the stored value
    ''' crosses the wire.
    ''' </summary>
    Private endDateField As System.Nullable(Of Date)
    
    Private endDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' A string with no Specified flag, so the element is written on every serialization, as nil
    ''' when Nothing.
    ''' </summary>
    Private frequencyField As String
    
    ''' <summary>
    ''' The Nullable allows three values: True, False or Nothing. None of them reaches the XML
    ''' unless hasRolloverFieldSpecified is True.
    ''' </summary>
    Private hasRolloverField As System.Nullable(Of Boolean)
    
    Private hasRolloverFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isPersistentResourceField As System.Nullable(Of Boolean)
    
    Private isPersistentResourceFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    Private overageGraceField As System.Nullable(Of Double)
    
    Private overageGraceFieldSpecified As Boolean
    
    Private resourceGroupKeyField As String
    
    Private settingField As String
    
    ''' <summary>
    ''' Like endDateField, this is sent as a date only through the attribute on StartDate.
    ''' </summary>
    Private startDateField As System.Nullable(Of Date)
    
    Private startDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Has no DataType, so unlike startDateField and endDateField it keeps its time of day in the
    ''' XML.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private usageDateField As System.Nullable(Of Date)
    
    Private usageDateFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AmountUsed() As System.Nullable(Of Double)
        Get
            ' After deserialization a Nothing here may simply mean the element was absent.
            ' AmountUsedSpecified tells whether the element was read at all.
            Return Me.amountUsedField
        End Get
        Set
            ' Assigning a value does not raise AmountUsedSpecified. If the flag is left False,
            ' setting AmountUsed to 5 produces no element, and the value is silently dropped from
            ' the outgoing message.
            Me.amountUsedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AmountUsedSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag from appearing as an element of its own. The serializer
            ' finds it by the name AmountUsed plus Specified, so renaming either property breaks
            ' the pairing.
            Return Me.amountUsedFieldSpecified
        End Get
        Set
            ' On deserialization the serializer sets this to True when an AmountUsed element is
            ' present, and leaves it False otherwise.
            Me.amountUsedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' The nested User is serialized as a child element. With IsNullable set and no flag,
            ' Nothing is written as a nil element rather than left out.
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
            ' Needs CreatedDateSpecified set to True as well before the value is sent.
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
            ' Setting the flag while the value is Nothing asks the serializer to emit the element
            ' with a nil value, because IsNullable is True.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrentAmountAllowed() As System.Nullable(Of Double)
        Get
            Return Me.currentAmountAllowedField
        End Get
        Set
            Me.currentAmountAllowedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CurrentAmountAllowedSpecified() As Boolean
        Get
            Return Me.currentAmountAllowedFieldSpecified
        End Get
        Set
            Me.currentAmountAllowedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property EndDate() As System.Nullable(Of Date)
        Get
            ' Because of DataType date, a value holding 14:30 on some day is written as just that
            ' day. Reading it back gives midnight, so round-tripping loses the time.
            Return Me.endDateField
        End Get
        Set
            Me.endDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateSpecified() As Boolean
        Get
            Return Me.endDateFieldSpecified
        End Get
        Set
            ' Must be raised together with EndDate, or the date part computed above is never sent.
            Me.endDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Frequency() As String
        Get
            ' A Nothing here still produces an element, marked nil, because string members carry
            ' no Specified flag.
            Return Me.frequencyField
        End Get
        Set
            Me.frequencyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasRollover() As System.Nullable(Of Boolean)
        Get
            Return Me.hasRolloverField
        End Get
        Set
            ' To send False, set HasRollover to False and HasRolloverSpecified to True. With the
            ' flag False nothing is sent, whatever the value.
            Me.hasRolloverField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasRolloverSpecified() As Boolean
        Get
            Return Me.hasRolloverFieldSpecified
        End Get
        Set
            Me.hasRolloverFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Stored only; nothing in this class acts on the value. It travels only when
            ' IsDeletedSpecified is True.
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
    Public Property IsPersistentResource() As System.Nullable(Of Boolean)
        Get
            Return Me.isPersistentResourceField
        End Get
        Set
            ' Follows the same pairing rule as HasRollover: the value and
            ' IsPersistentResourceSpecified must both be set for the element to appear.
            Me.isPersistentResourceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPersistentResourceSpecified() As Boolean
        Get
            Return Me.isPersistentResourceFieldSpecified
        End Get
        Set
            Me.isPersistentResourceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            ' Independent of LastModifiedById; assigning a User here does not update that id
            ' string.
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
            ' Sent as a full dateTime, since no DataType narrows it.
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
            ' Written as nil when Nothing, like every string member here.
            Me.masterLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OverageGrace() As System.Nullable(Of Double)
        Get
            Return Me.overageGraceField
        End Get
        Set
            ' Nullable Double paired with OverageGraceSpecified. A zero value is still sent when
            ' the flag is True, so zero and absent stay distinct.
            Me.overageGraceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OverageGraceSpecified() As Boolean
        Get
            Return Me.overageGraceFieldSpecified
        End Get
        Set
            Me.overageGraceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ResourceGroupKey() As String
        Get
            Return Me.resourceGroupKeyField
        End Get
        Set
            ' No flag and no validation: whatever string is assigned is written unchanged.
            Me.resourceGroupKeyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Setting() As String
        Get
            Return Me.settingField
        End Get
        Set
            Me.settingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            Return Me.startDateField
        End Get
        Set
            ' Date-only on the wire, as with EndDate. Only the day part is kept.
            Me.startDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateSpecified() As Boolean
        Get
            Return Me.startDateFieldSpecified
        End Get
        Set
            Me.startDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' Keeps its time of day in the XML, unlike StartDate and EndDate.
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
    Public Property UsageDate() As System.Nullable(Of Date)
        Get
            Return Me.usageDateField
        End Get
        Set
            ' Has no DataType, so it goes out as a full dateTime even though StartDate and EndDate
            ' are trimmed to a day.
            Me.usageDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UsageDateSpecified() As Boolean
        Get
            Return Me.usageDateFieldSpecified
        End Get
        Set
            ' Last flag in the class. Like the rest, it is ignored as an element and is read only
            ' to decide whether UsageDate is written.
            Me.usageDateFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.SerializableAttribute()>  _
Public Class TemplateVizArt__Template__Tag
    Inherits sObject
    
    ''' <summary>
    ''' Holds a tag record that refers to a TemplateVizArt__Template__c through Item and ItemId, and
    ''' to a TagDefinition through TagDefinition and TagDefinitionId. Only the two dates and
    ''' IsDeleted carry Specified flags; every other member is always written, as nil when Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' The nested record and itemIdField are stored separately, so assigning Item does not change
    ''' ItemId.
    ''' </summary>
    Private itemField As TemplateVizArt__Template__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored apart from tagDefinitionIdField; either may be set without the other.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' The value is sent only once CreatedDateSpecified is True as well.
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
            ' Needs IsDeletedSpecified set to True as well before the value appears in the XML.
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
    Public Property Item() As TemplateVizArt__Template__c
        Get
            Return Me.itemField
        End Get
        Set
            ' The nested record is serialized as a child element, or as nil when Nothing, since
            ' the property has no flag.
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
            ' A plain string with no flag, so the element is present on every serialization.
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
            ' Written as a full dateTime. SystemModstampSpecified must be True for it to be sent.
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
            ' Does not update TagDefinitionId. Callers keep the object and the id in step
            ' themselves if both are used.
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
            ' Stored as given. The property is named Type, but it holds a String and has no
            ' connection to System.Type.
            Me.typeField = value
        End Set
    End Property
End Class
