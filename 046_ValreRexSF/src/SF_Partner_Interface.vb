' Defines plain data classes that XmlSerializer maps to and from SOAP XML: four record types that
' derive from sObject and two layout types that do not. Each property only stores or returns its
' private field, with no validation, so values pass unchanged between the serializer and the
' calling code. In the sObject-derived classes, every value-type member is nullable and paired
' with an XmlIgnore'd Specified flag that decides whether its element is written at all, while
' reference members are written as xsi:nil when Nothing. Related records are held both as a nested
' object and as a separate Id string, and nothing here keeps the two in step. ScontrolLocalization
' points to one Scontrol through Scontrol and ScontrolId, while Scontrol holds its localizations
' only as a QueryResult.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Holds nine nullable Boolean flags together with links to one User and one EntityDefinition.
''' Serializable lets the runtime formatters copy instances, DebuggerStepThrough makes the debugger
''' step over the trivial accessors, and the XmlType namespace is the type namespace the serializer
''' expects for this element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserEntityAccess
    Inherits sObject
    
    ''' <summary>
    ''' Holds DurableId exactly as received; nothing here parses or checks it, and Nothing is
    ''' written as an element marked xsi:nil rather than left out.
    ''' </summary>
    Private durableIdField As String
    
    ''' <summary>
    ''' The nested EntityDefinition object is stored separately from entityDefinitionIdField, so
    ''' setting one leaves the other unchanged and both must be filled by the caller when both are
    ''' wanted.
    ''' </summary>
    Private entityDefinitionField As EntityDefinition
    
    Private entityDefinitionIdField As String
    
    ''' <summary>
    ''' Tri-state value: True, False or Nothing. Nothing is written as nil only when the Specified
    ''' flag is set; with the flag clear, no element is written at all.
    ''' </summary>
    Private isActivateableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsActivateableSpecified
    Private isActivateableFieldSpecified As Boolean
    
    ''' <summary>
    ''' Example: IsCreatable = False with IsCreatableSpecified = True writes the element with the
    ''' text false; the same value with the flag left False writes nothing, so the receiver never
    ''' sees the False.
    ''' </summary>
    Private isCreatableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsCreatableSpecified
    Private isCreatableFieldSpecified As Boolean
    
    Private isDeletableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsDeletableSpecified
    Private isDeletableFieldSpecified As Boolean
    
    Private isEditableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsEditableSpecified
    Private isEditableFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same tri-state rule as the other flags; on reading, an element marked xsi:nil gives Nothing
    ''' and still sets the matching Specified flag to True.
    ''' </summary>
    Private isFlsUpdatableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsFlsUpdatableSpecified
    Private isFlsUpdatableFieldSpecified As Boolean
    
    Private isMergeableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsMergeableSpecified
    Private isMergeableFieldSpecified As Boolean
    
    Private isReadableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsReadableSpecified
    Private isReadableFieldSpecified As Boolean
    
    Private isUndeletableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsUndeletableSpecified
    Private isUndeletableFieldSpecified As Boolean
    
    Private isUpdatableField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsUpdatableSpecified
    Private isUpdatableFieldSpecified As Boolean
    
    ''' <summary>
    ''' The nested User is kept apart from userIdField; a response may fill either one, both or
    ''' neither, and code reading it should check each.
    ''' </summary>
    Private userField As User
    
    Private userIdField As String
    
    ''' <summary>
    ''' Every accessor in this file only stores or returns its field, with no copying, validation or
    ''' change notification, so a setter accepts any value including Nothing.
    ''' </summary>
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
    Public Property EntityDefinition() As EntityDefinition
        Get
            Return Me.entityDefinitionField
        End Get
        Set
            Me.entityDefinitionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EntityDefinitionId() As String
        Get
            Return Me.entityDefinitionIdField
        End Get
        Set
            Me.entityDefinitionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When reading, the serializer accepts the text true, false, 1 or 0 for this element, gives
    ''' Nothing for xsi:nil, and throws on any other text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActivateable() As System.Nullable(Of Boolean)
        Get
            Return Me.isActivateableField
        End Get
        Set
            Me.isActivateableField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. The serializer finds it by the Specified
    ''' naming convention, reads it to decide whether IsActivateable is written, and sets it to True
    ''' when the element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActivateableSpecified() As Boolean
        Get
            Return Me.isActivateableFieldSpecified
        End Get
        Set
            Me.isActivateableFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCreatable() As System.Nullable(Of Boolean)
        Get
            Return Me.isCreatableField
        End Get
        Set
            Me.isCreatableField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The flag starts as False, so a new object sends none of its flag elements until each
    ''' matching Specified property is set, even if the value properties were assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCreatableSpecified() As Boolean
        Get
            Return Me.isCreatableFieldSpecified
        End Get
        Set
            Me.isCreatableFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeletable() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletableField
        End Get
        Set
            Me.isDeletableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletableSpecified() As Boolean
        Get
            Return Me.isDeletableFieldSpecified
        End Get
        Set
            Me.isDeletableFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsEditable() As System.Nullable(Of Boolean)
        Get
            Return Me.isEditableField
        End Get
        Set
            Me.isEditableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEditableSpecified() As Boolean
        Get
            Return Me.isEditableFieldSpecified
        End Get
        Set
            Me.isEditableFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Treated like every other flag here; its value and its Specified companion are independent,
    ''' so clearing the value does not clear the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsFlsUpdatable() As System.Nullable(Of Boolean)
        Get
            Return Me.isFlsUpdatableField
        End Get
        Set
            Me.isFlsUpdatableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsFlsUpdatableSpecified() As Boolean
        Get
            Return Me.isFlsUpdatableFieldSpecified
        End Get
        Set
            Me.isFlsUpdatableFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsMergeable() As System.Nullable(Of Boolean)
        Get
            Return Me.isMergeableField
        End Get
        Set
            Me.isMergeableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsMergeableSpecified() As Boolean
        Get
            Return Me.isMergeableFieldSpecified
        End Get
        Set
            Me.isMergeableFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReadable() As System.Nullable(Of Boolean)
        Get
            Return Me.isReadableField
        End Get
        Set
            Me.isReadableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReadableSpecified() As Boolean
        Get
            Return Me.isReadableFieldSpecified
        End Get
        Set
            Me.isReadableFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsUndeletable() As System.Nullable(Of Boolean)
        Get
            Return Me.isUndeletableField
        End Get
        Set
            Me.isUndeletableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsUndeletableSpecified() As Boolean
        Get
            Return Me.isUndeletableFieldSpecified
        End Get
        Set
            Me.isUndeletableFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting IsUpdatable to Nothing while IsUpdatableSpecified stays True writes an explicit nil
    ''' element instead of leaving the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsUpdatable() As System.Nullable(Of Boolean)
        Get
            Return Me.isUpdatableField
        End Get
        Set
            Me.isUpdatableField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsUpdatableSpecified() As Boolean
        Get
            Return Me.isUpdatableFieldSpecified
        End Get
        Set
            Me.isUpdatableFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a nested User element, shaped by the User type's own mapping; Nothing gives a nil
    ''' element.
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
    
    ''' <summary>
    ''' Holds the Id text only; assigning it does not load or replace the User object above.
    ''' </summary>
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
''' Unlike the record classes this type does not inherit sObject, and its XmlType uses the
''' urn:enterprise.soap.sforce.com namespace; it pairs an applicable flag with a list of field
''' entries.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Public Class SearchLayoutFieldsDisplayed
    
    ''' <summary>
    ''' Plain Boolean with no Specified companion, so it is written on every serialization and stays
    ''' False when the incoming XML has no such element.
    ''' </summary>
    Private applicableField As Boolean
    
    ''' <summary>
    ''' Backing array for fields; it is replaced as a whole by the setter and never resized or
    ''' copied here.
    ''' </summary>
    Private fieldsField() As SearchLayoutField
    
    ''' <summary>
    ''' Without an XmlElement attribute the element takes the property name, so the lower-case
    ''' spelling is what appears in the XML.
    ''' </summary>
    Public Property applicable() As Boolean
        Get
            Return Me.applicableField
        End Get
        Set
            Me.applicableField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An array with XmlElement writes each item as its own fields sibling element with no wrapper.
    ''' Example: three SearchLayoutField items give three consecutive fields elements; Nothing or an
    ''' empty array gives none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("fields")>  _
    Public Property fields() As SearchLayoutField()
        Get
            Return Me.fieldsField
        End Get
        Set
            Me.fieldsField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes one entry of a search layout with an API name, a display label and a sortable flag,
''' all in the urn:enterprise.soap.sforce.com namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:enterprise.soap.sforce.com")>  _
Public Class SearchLayoutField
    
    ''' <summary>
    ''' No IsNullable setting applies to apiName, so Nothing leaves the element out entirely instead
    ''' of writing nil.
    ''' </summary>
    Private apiNameField As String
    
    Private labelField As String
    
    ''' <summary>
    ''' Plain Boolean with no Specified flag: always written, and False when the element is missing
    ''' from the XML being read.
    ''' </summary>
    Private sortableField As Boolean
    
    ''' <summary>
    ''' The setter stores the string reference as given; nothing checks that it matches a real API
    ''' name.
    ''' </summary>
    Public Property apiName() As String
        Get
            Return Me.apiNameField
        End Get
        Set
            Me.apiNameField = value
        End Set
    End Property
    
    Public Property label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because sortable has no Specified companion, a value of False is still sent explicitly.
    ''' </summary>
    Public Property sortable() As Boolean
        Get
            Return Me.sortableField
        End Get
        Set
            Me.sortableField = value
        End Set
    End Property
End Class

''' <summary>
''' Record holding numeric counters, a date, timestamps and text values; each value-type member has
''' its own Specified flag, so any subset can be sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SearchActivity
    Inherits sObject
    
    ''' <summary>
    ''' Written as xs:double, so NaN and the infinities round-trip as the text NaN, INF and -INF
    ''' rather than failing.
    ''' </summary>
    Private avgNumResultsField As System.Nullable(Of Double)
    
    'XML שומר מקום עבור מאפיין AvgNumResultsSpecified
    Private avgNumResultsFieldSpecified As Boolean
    
    Private clickRankField As System.Nullable(Of Double)
    
    'XML שומר מקום עבור מאפיין ClickRankSpecified
    Private clickRankFieldSpecified As Boolean
    
    Private clickedRecordNameField As String
    
    ''' <summary>
    ''' Read as xs:int; text outside -2147483648 to 2147483647, for example 2147483648, makes
    ''' deserialization throw rather than wrap around.
    ''' </summary>
    Private countQueriesField As System.Nullable(Of Integer)
    
    'XML שומר מקום עבור מאפיין CountQueriesSpecified
    Private countQueriesFieldSpecified As Boolean
    
    Private countUsersField As System.Nullable(Of Integer)
    
    'XML שומר מקום עבור מאפיין CountUsersSpecified
    Private countUsersFieldSpecified As Boolean
    
    ''' <summary>
    ''' CreatedBy and CreatedById are kept apart like the other object and Id pairs, with no sync
    ''' between them.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' A DateTime is written as xs:dateTime, and its Kind decides the suffix: Utc adds Z, Local
    ''' adds the machine's offset, and Unspecified adds none.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין CreatedDateSpecified
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsDeletedSpecified
    Private isDeletedFieldSpecified As Boolean
    
    Private kbChannelField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין LastModifiedDateSpecified
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private periodField As String
    
    ''' <summary>
    ''' Nullable(Of Date) is the same type as Nullable(Of DateTime) in Visual Basic; only the
    ''' DataType on QueryDate makes it travel as a date without time.
    ''' </summary>
    Private queryDateField As System.Nullable(Of Date)
    
    'XML שומר מקום עבור מאפיין QueryDateSpecified
    Private queryDateFieldSpecified As Boolean
    
    Private queryLanguageField As String
    
    Private searchTermField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין SystemModstampSpecified
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Reference type, so it has no Specified flag; Nothing is written as a nil element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Any Double, including negative numbers, is accepted here; no range is enforced.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AvgNumResults() As System.Nullable(Of Double)
        Get
            Return Me.avgNumResultsField
        End Get
        Set
            Me.avgNumResultsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Leaving this False drops AvgNumResults from the output even when it holds a number.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AvgNumResultsSpecified() As Boolean
        Get
            Return Me.avgNumResultsFieldSpecified
        End Get
        Set
            Me.avgNumResultsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ClickRank() As System.Nullable(Of Double)
        Get
            Return Me.clickRankField
        End Get
        Set
            Me.clickRankField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClickRankSpecified() As Boolean
        Get
            Return Me.clickRankFieldSpecified
        End Get
        Set
            Me.clickRankFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ClickedRecordName() As String
        Get
            Return Me.clickedRecordNameField
        End Get
        Set
            Me.clickedRecordNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Integer; Nothing plus CountQueriesSpecified = True writes nil, while a plain 0 is
    ''' written as the text 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountQueries() As System.Nullable(Of Integer)
        Get
            Return Me.countQueriesField
        End Get
        Set
            Me.countQueriesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountQueriesSpecified() As Boolean
        Get
            Return Me.countQueriesFieldSpecified
        End Get
        Set
            Me.countQueriesFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountUsers() As System.Nullable(Of Integer)
        Get
            Return Me.countUsersField
        End Get
        Set
            Me.countUsersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountUsersSpecified() As Boolean
        Get
            Return Me.countUsersFieldSpecified
        End Get
        Set
            Me.countUsersFieldSpecified = value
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
    ''' The serializer writes whatever Kind the value has, so mixing Local and Utc values in one
    ''' object produces timestamps with different suffixes.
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
    Public Property KbChannel() As String
        Get
            Return Me.kbChannelField
        End Get
        Set
            Me.kbChannelField = value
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
    Public Property Period() As String
        Get
            Return Me.periodField
        End Get
        Set
            Me.periodField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date writes only the calendar day, so any time of day is dropped. Example: a value
    ''' holding 15:30 comes back as midnight of the same day after a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property QueryDate() As System.Nullable(Of Date)
        Get
            Return Me.queryDateField
        End Get
        Set
            Me.queryDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set to True by the serializer whenever QueryDate is read, including when its element is
    ''' marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QueryDateSpecified() As Boolean
        Get
            Return Me.queryDateFieldSpecified
        End Get
        Set
            Me.queryDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QueryLanguage() As String
        Get
            Return Me.queryLanguageField
        End Get
        Set
            Me.queryLanguageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The search text is kept as received; no trimming or case change happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SearchTerm() As String
        Get
            Return Me.searchTermField
        End Get
        Set
            Me.searchTermField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable timestamp following the same Specified rule as CreatedDate and LastModifiedDate.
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
    
    ''' <summary>
    ''' Written as a nested UserRecordAccess element shaped by that type's own mapping; Nothing
    ''' writes nil.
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
''' Holds a Language and a Value string for one Scontrol, linked through both the nested Scontrol
''' object and the ScontrolId text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ScontrolLocalization
    Inherits sObject
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין CreatedDateSpecified
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as given; nothing here checks the language code against any list.
    ''' </summary>
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין LastModifiedDateSpecified
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' The nested Scontrol can itself carry a Localization result, so a fully filled object graph
    ''' nests records inside each other, and the serializer writes whatever is attached.
    ''' </summary>
    Private scontrolField As Scontrol
    
    Private scontrolIdField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין SystemModstampSpecified
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Backing field for Value; any string is accepted, with Nothing written as nil.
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
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning a Scontrol here does not change ScontrolId or add this record to that Scontrol's
    ''' Localization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Scontrol() As Scontrol
        Get
            Return Me.scontrolField
        End Get
        Set
            Me.scontrolField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ScontrolId() As String
        Get
            Return Me.scontrolIdField
        End Get
        Set
            Me.scontrolIdField = value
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
    ''' The property shares its name with the setter's implicit parameter; names are
    ''' case-insensitive in Visual Basic, so the setter needs the Me qualifier on the field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' Inside this setter, value is the incoming argument rather than the Value property,
            ' so the field receives the assigned string.
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' The largest record type here: raw binary content with its length, text metadata such as names
''' and encoding, audit stamps, and a nested Localization result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Scontrol
    Inherits sObject
    
    ''' <summary>
    ''' Byte arrays are reference types, so Binary has no Specified flag and Nothing is written as a
    ''' nil element.
    ''' </summary>
    Private binaryField() As Byte
    
    ''' <summary>
    ''' Kept apart from binaryField; setting Binary does not update BodyLength, and a received
    ''' BodyLength is not checked against the array.
    ''' </summary>
    Private bodyLengthField As System.Nullable(Of Integer)
    
    'XML שומר מקום עבור מאפיין BodyLengthSpecified
    Private bodyLengthFieldSpecified As Boolean
    
    Private contentSourceField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין CreatedDateSpecified
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private developerNameField As String
    
    Private encodingKeyField As String
    
    Private filenameField As String
    
    Private htmlWrapperField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין IsDeletedSpecified
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין LastModifiedDateSpecified
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds related localizations as a QueryResult instead of an array of ScontrolLocalization, so
    ''' reading them goes through that type.
    ''' </summary>
    Private localizationField As QueryResult
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' Tri-state Boolean following the same Specified rule as the other value-type members.
    ''' </summary>
    Private supportsCachingField As System.Nullable(Of Boolean)
    
    'XML שומר מקום עבור מאפיין SupportsCachingSpecified
    Private supportsCachingFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    'XML שומר מקום עבור מאפיין SystemModstampSpecified
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as base64 text: each 3 bytes become 4 characters and the last group is padded.
    ''' Example: 10 bytes give 16 characters. The setter keeps the caller's array reference, so
    ''' later changes to that array show up here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
    Public Property Binary() As Byte()
        Get
            Return Me.binaryField
        End Get
        Set
            Me.binaryField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No check against Binary happens on read or write; BodyLength is sent only when
    ''' BodyLengthSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BodyLength() As System.Nullable(Of Integer)
        Get
            Return Me.bodyLengthField
        End Get
        Set
            Me.bodyLengthField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set to True by the serializer when BodyLength appears in incoming XML, even as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BodyLengthSpecified() As Boolean
        Get
            Return Me.bodyLengthFieldSpecified
        End Get
        Set
            Me.bodyLengthFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentSource() As String
        Get
            Return Me.contentSourceField
        End Get
        Set
            Me.contentSourceField = value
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
    
    ''' <summary>
    ''' Stored as text only; nothing in this class applies it to Binary or to any other member.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EncodingKey() As String
        Get
            Return Me.encodingKeyField
        End Get
        Set
            Me.encodingKeyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Filename() As String
        Get
            Return Me.filenameField
        End Get
        Set
            Me.filenameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HtmlWrapper() As String
        Get
            Return Me.htmlWrapperField
        End Get
        Set
            Me.htmlWrapperField = value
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
    
    ''' <summary>
    ''' Written as a nested QueryResult element; Nothing writes nil, and assigning it does not set
    ''' Scontrol on the localization records it contains.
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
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
    ''' Leaving SupportsCachingSpecified False drops this element even when the value is True or
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SupportsCaching() As System.Nullable(Of Boolean)
        Get
            Return Me.supportsCachingField
        End Get
        Set
            Me.supportsCachingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SupportsCachingSpecified() As Boolean
        Get
            Return Me.supportsCachingFieldSpecified
        End Get
        Set
            Me.supportsCachingFieldSpecified = value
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
    
    ''' <summary>
    ''' Like every Specified flag in the record classes, this starts False, so SystemModstamp is not
    ''' sent until the flag is set.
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
