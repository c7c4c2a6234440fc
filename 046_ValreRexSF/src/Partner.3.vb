' Holds records exchanged with a SOAP service in the sobject enterprise XML namespace as four
' sObject subclasses. XmlSerializer reads and writes their public properties, and each property
' only stores or returns one private field, with no checks or conversion. RelationshipInfo,
' UserFieldAccess and FieldDefinition point at one another and at DataType, so a loaded graph can
' nest records several levels deep. Many object references sit beside a string Id property, and
' the code never keeps the two in step. Every nullable Boolean, Integer or Date value has a
' Boolean Specified companion that decides whether its element is written at all, so callers must
' set both halves; apart from that pairing, setters are independent and call order does not
' matter.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' RelationshipInfo maps to an XML type named after the class in the sobject namespace, so the
''' serializer writes and reads it under that namespace rather than the default one. Serializable
''' lets formatter-based serialization copy its private fields, and DebuggerStepThrough makes the
''' debugger step over these one-line accessors instead of stopping inside them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class RelationshipInfo
    Inherits sObject

    ''' <summary>
    ''' Holds the full child record when the XML embeds it, while ChildSobjectId carries only the
    ''' key. Neither setter touches the other, so a caller that replaces one must update the other
    ''' or the two will disagree.
    ''' </summary>
    Private childSobjectField As EntityDefinition

    Private childSobjectIdField As String

    Private durableIdField As String

    ''' <summary>
    ''' One FieldDefinition can link onward to EntityDefinition, UserFieldAccess and further
    ''' FieldDefinitions, so this single reference may pull a deep object graph into the written
    ''' XML.
    ''' </summary>
    Private fieldField As FieldDefinition

    Private fieldIdField As String

    ''' <summary>
    ''' Three-state value: Nothing, True or False. Whether it reaches the XML is decided by
    ''' isCascadeDeleteFieldSpecified, not by whether this holds a value.
    ''' </summary>
    Private isCascadeDeleteField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Starts False, so a new RelationshipInfo writes no IsCascadeDelete element even after
    ''' IsCascadeDelete is assigned, until IsCascadeDeleteSpecified is also set True.
    ''' </summary>
    Private isCascadeDeleteFieldSpecified As Boolean

    Private isDeprecatedAndHiddenField As System.Nullable(Of Boolean)

    Private isDeprecatedAndHiddenFieldSpecified As Boolean

    Private isRestrictedDeleteField As System.Nullable(Of Boolean)

    Private isRestrictedDeleteFieldSpecified As Boolean

    ''' <summary>
    ''' Backing array for JunctionIdListNames; it stays Nothing until it is assigned or read from
    ''' XML.
    ''' </summary>
    Private junctionIdListNamesField() As String

    ''' <summary>
    ''' Nested query result with no Id companion, so this reference is the only thing carried for
    ''' it.
    ''' </summary>
    Private relationshipDomainsField As QueryResult

    ''' <summary>
    ''' IsNullable:=true makes the serializer write Nothing as an element marked xsi:nil set to true
    ''' instead of leaving it out, and read such an element back as Nothing; the same rule holds for
    ''' every property below that carries this attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChildSobject() As EntityDefinition
        Get
            ' Returns the stored reference, which is Nothing if it was never set or if the XML
            ' element was nil or absent.
            Return Me.childSobjectField
        End Get
        Set
            ' Stores the reference as given, with no null check or copy, so later changes to that
            ' EntityDefinition object show through this property.
            Me.childSobjectField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChildSobjectId() As String
        Get
            Return Me.childSobjectIdField
        End Get
        Set
            Me.childSobjectIdField = value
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
    Public Property Field() As FieldDefinition
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldId() As String
        Get
            Return Me.fieldIdField
        End Get
        Set
            Me.fieldIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Value and flag are separate. IsCascadeDelete = True with IsCascadeDeleteSpecified = False
    ''' writes nothing. The flag True with the value Nothing writes an element marked nil. Only the
    ''' flag True with a value of True or False writes that value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCascadeDelete() As System.Nullable(Of Boolean)
        Get
            Return Me.isCascadeDeleteField
        End Get
        Set
            Me.isCascadeDeleteField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by its
    ''' Specified suffix, checks it before writing IsCascadeDelete, and sets it True when it reads
    ''' an IsCascadeDelete element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCascadeDeleteSpecified() As Boolean
        Get
            Return Me.isCascadeDeleteFieldSpecified
        End Get
        Set
            Me.isCascadeDeleteFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same value-plus-flag rule as IsCascadeDelete: assigning this alone does not make
    ''' the element appear.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeprecatedAndHidden() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeprecatedAndHiddenField
        End Get
        Set
            Me.isDeprecatedAndHiddenField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeprecatedAndHiddenSpecified() As Boolean
        Get
            Return Me.isDeprecatedAndHiddenFieldSpecified
        End Get
        Set
            Me.isDeprecatedAndHiddenFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Has its own Specified flag; the code keeps no relation between this and IsCascadeDelete, so
    ''' both may be True at once.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRestrictedDelete() As System.Nullable(Of Boolean)
        Get
            Return Me.isRestrictedDeleteField
        End Get
        Set
            Me.isRestrictedDeleteField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRestrictedDeleteSpecified() As Boolean
        Get
            Return Me.isRestrictedDeleteFieldSpecified
        End Get
        Set
            Me.isRestrictedDeleteFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a JunctionIdListNames wrapper element whose children are names elements in a
    ''' namespace other than the type's own, one per entry. For example, an array of two strings
    ''' yields a wrapper with two names children, and a Nothing array yields the wrapper marked nil.
    ''' Because item IsNullable is false, a Nothing entry produces no child at all.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
     System.Xml.Serialization.XmlArrayItemAttribute("names", Namespace:="urn:enterprise.soap.sforce.com", IsNullable:=false)>  _
    Public Property JunctionIdListNames() As String()
        Get
            ' Returns the stored array instance itself, so editing its entries changes what this
            ' record will serialize.
            Return Me.junctionIdListNamesField
        End Get
        Set
            ' Keeps the caller's array instance; changing the number of entries means assigning a
            ' new array.
            Me.junctionIdListNamesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipDomains() As QueryResult
        Get
            Return Me.relationshipDomainsField
        End Get
        Set
            Me.relationshipDomainsField = value
        End Set
    End Property
End Class

''' <summary>
''' FieldDefinition is the largest record here and the hub of the graph, because
''' RelationshipInfo.Field, UserFieldAccess.FieldDefinition and its own ControllingFieldDefinition
''' all point at this type. It uses the same XML namespace and attributes as RelationshipInfo, so
''' the element naming and nil rules described there apply here unchanged.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FieldDefinition
    Inherits sObject

    ''' <summary>
    ''' Reference to a Name record. BusinessOwnerId beside it is a plain string, and setting one
    ''' leaves the other as it was.
    ''' </summary>
    Private businessOwnerField As Name

    Private businessOwnerIdField As String

    Private businessStatusField As String

    ''' <summary>
    ''' Nested query result with no Id companion, like Particles and RelationshipDomains below.
    ''' </summary>
    Private controlledFieldsField As QueryResult

    ''' <summary>
    ''' Points to another FieldDefinition. The serializer follows object references rather than
    ''' keys, so a chain of these that loops back to an object already being written makes
    ''' XmlSerializer throw an InvalidOperationException reporting a circular reference; the string
    ''' Id beside it carries the link without recursion.
    ''' </summary>
    Private controllingFieldDefinitionField As FieldDefinition

    Private controllingFieldDefinitionIdField As String

    ''' <summary>
    ''' Free text. Nothing here checks it against the DataType records held in ServiceDataType or
    ''' ValueType.
    ''' </summary>
    Private dataTypeField As String

    Private descriptionField As String

    Private developerNameField As String

    Private durableIdField As String

    Private entityDefinitionField As EntityDefinition

    Private entityDefinitionIdField As String

    Private extraTypeInfoField As String

    ''' <summary>
    ''' From here to isWorkflowFilterableFieldSpecified, each nullable flag is followed by its own
    ''' Specified Boolean, eighteen pairs in all. Every pair starts as Nothing and False, so none of
    ''' these flags is written until both halves are set.
    ''' </summary>
    Private isApiFilterableField As System.Nullable(Of Boolean)

    Private isApiFilterableFieldSpecified As Boolean

    Private isApiGroupableField As System.Nullable(Of Boolean)

    Private isApiGroupableFieldSpecified As Boolean

    Private isApiSortableField As System.Nullable(Of Boolean)

    Private isApiSortableFieldSpecified As Boolean

    Private isCalculatedField As System.Nullable(Of Boolean)

    Private isCalculatedFieldSpecified As Boolean

    Private isCompactLayoutableField As System.Nullable(Of Boolean)

    Private isCompactLayoutableFieldSpecified As Boolean

    Private isCompoundField As System.Nullable(Of Boolean)

    Private isCompoundFieldSpecified As Boolean

    Private isFieldHistoryTrackedField As System.Nullable(Of Boolean)

    Private isFieldHistoryTrackedFieldSpecified As Boolean

    Private isHighScaleNumberField As System.Nullable(Of Boolean)

    Private isHighScaleNumberFieldSpecified As Boolean

    Private isHtmlFormattedField As System.Nullable(Of Boolean)

    Private isHtmlFormattedFieldSpecified As Boolean

    Private isIndexedField As System.Nullable(Of Boolean)

    Private isIndexedFieldSpecified As Boolean

    Private isListFilterableField As System.Nullable(Of Boolean)

    Private isListFilterableFieldSpecified As Boolean

    Private isListSortableField As System.Nullable(Of Boolean)

    Private isListSortableFieldSpecified As Boolean

    Private isListVisibleField As System.Nullable(Of Boolean)

    Private isListVisibleFieldSpecified As Boolean

    Private isNameFieldField As System.Nullable(Of Boolean)

    Private isNameFieldFieldSpecified As Boolean

    Private isNillableField As System.Nullable(Of Boolean)

    Private isNillableFieldSpecified As Boolean

    Private isPolymorphicForeignKeyField As System.Nullable(Of Boolean)

    Private isPolymorphicForeignKeyFieldSpecified As Boolean

    Private isSearchPrefilterableField As System.Nullable(Of Boolean)

    Private isSearchPrefilterableFieldSpecified As Boolean

    Private isWorkflowFilterableField As System.Nullable(Of Boolean)

    Private isWorkflowFilterableFieldSpecified As Boolean

    Private labelField As String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    ''' <summary>
    ''' Nullable Date with its own Specified flag; it follows the same write rule as the Boolean
    ''' pairs.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Length, Precision and Scale are stored exactly as received. No range check is made, and no
    ''' relation between Precision and Scale is enforced.
    ''' </summary>
    Private lengthField As System.Nullable(Of Integer)

    Private lengthFieldSpecified As Boolean

    Private masterLabelField As String

    Private namespacePrefixField As String

    Private particlesField As QueryResult

    Private precisionField As System.Nullable(Of Integer)

    Private precisionFieldSpecified As Boolean

    Private publisherField As Publisher

    Private publisherIdField As String

    Private qualifiedApiNameField As String

    Private referenceTargetFieldField As String

    ''' <summary>
    ''' Backing array for ReferenceTo; the property hands out this same instance rather than a copy.
    ''' </summary>
    Private referenceToField() As String

    Private relationshipDomainsField As QueryResult

    Private relationshipNameField As String

    ''' <summary>
    ''' Link to a UserFieldAccess record, whose own FieldDefinition property can point back here.
    ''' Filling both directions at once forms a loop that the serializer rejects when writing.
    ''' </summary>
    Private runningUserFieldAccessField As UserFieldAccess

    Private runningUserFieldAccessIdField As String

    Private scaleField As System.Nullable(Of Integer)

    Private scaleFieldSpecified As Boolean

    Private securityClassificationField As String

    ''' <summary>
    ''' ServiceDataType and ValueType each refer to a DataType record and each has its own Id
    ''' string. The two pairs are independent of each other and of the DataType text property.
    ''' </summary>
    Private serviceDataTypeField As DataType

    Private serviceDataTypeIdField As String

    Private valueTypeField As DataType

    Private valueTypeIdField As String

    ''' <summary>
    ''' Returned and stored as is; nothing looks up BusinessOwnerId when this is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BusinessOwner() As Name
        Get
            Return Me.businessOwnerField
        End Get
        Set
            Me.businessOwnerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BusinessOwnerId() As String
        Get
            Return Me.businessOwnerIdField
        End Get
        Set
            Me.businessOwnerIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BusinessStatus() As String
        Get
            Return Me.businessStatusField
        End Get
        Set
            Me.businessStatusField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ControlledFields() As QueryResult
        Get
            Return Me.controlledFieldsField
        End Get
        Set
            Me.controlledFieldsField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning the record itself here makes the object contain itself, and XmlSerializer then
    ''' fails with a circular reference error when writing it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ControllingFieldDefinition() As FieldDefinition
        Get
            Return Me.controllingFieldDefinitionField
        End Get
        Set
            Me.controllingFieldDefinitionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ControllingFieldDefinitionId() As String
        Get
            Return Me.controllingFieldDefinitionIdField
        End Get
        Set
            Me.controllingFieldDefinitionIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Holds text only. The members that hold DataType records are ServiceDataType and ValueType.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataType() As String
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExtraTypeInfo() As String
        Get
            Return Me.extraTypeInfoField
        End Get
        Set
            Me.extraTypeInfoField = value
        End Set
    End Property

    ''' <summary>
    ''' Worked case of the pair rule: IsApiFilterable = False with IsApiFilterableSpecified = True
    ''' writes the element with false. With the flag left False, nothing is sent, so the receiver
    ''' sees the element missing rather than false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsApiFilterable() As System.Nullable(Of Boolean)
        Get
            Return Me.isApiFilterableField
        End Get
        Set
            Me.isApiFilterableField = value
        End Set
    End Property

    ''' <summary>
    ''' When reading XML, the serializer sets this True if an IsApiFilterable element is present, so
    ''' after a round trip the flag tells whether the element was sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsApiFilterableSpecified() As Boolean
        Get
            Return Me.isApiFilterableFieldSpecified
        End Get
        Set
            Me.isApiFilterableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsApiGroupable() As System.Nullable(Of Boolean)
        Get
            Return Me.isApiGroupableField
        End Get
        Set
            Me.isApiGroupableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsApiGroupableSpecified() As Boolean
        Get
            Return Me.isApiGroupableFieldSpecified
        End Get
        Set
            Me.isApiGroupableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsApiSortable() As System.Nullable(Of Boolean)
        Get
            Return Me.isApiSortableField
        End Get
        Set
            Me.isApiSortableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsApiSortableSpecified() As Boolean
        Get
            Return Me.isApiSortableFieldSpecified
        End Get
        Set
            Me.isApiSortableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCalculated() As System.Nullable(Of Boolean)
        Get
            Return Me.isCalculatedField
        End Get
        Set
            Me.isCalculatedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCalculatedSpecified() As Boolean
        Get
            Return Me.isCalculatedFieldSpecified
        End Get
        Set
            Me.isCalculatedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCompactLayoutable() As System.Nullable(Of Boolean)
        Get
            Return Me.isCompactLayoutableField
        End Get
        Set
            Me.isCompactLayoutableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCompactLayoutableSpecified() As Boolean
        Get
            Return Me.isCompactLayoutableFieldSpecified
        End Get
        Set
            Me.isCompactLayoutableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCompound() As System.Nullable(Of Boolean)
        Get
            Return Me.isCompoundField
        End Get
        Set
            Me.isCompoundField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCompoundSpecified() As Boolean
        Get
            Return Me.isCompoundFieldSpecified
        End Get
        Set
            Me.isCompoundFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsFieldHistoryTracked() As System.Nullable(Of Boolean)
        Get
            Return Me.isFieldHistoryTrackedField
        End Get
        Set
            Me.isFieldHistoryTrackedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsFieldHistoryTrackedSpecified() As Boolean
        Get
            Return Me.isFieldHistoryTrackedFieldSpecified
        End Get
        Set
            Me.isFieldHistoryTrackedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsHighScaleNumber() As System.Nullable(Of Boolean)
        Get
            Return Me.isHighScaleNumberField
        End Get
        Set
            Me.isHighScaleNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsHighScaleNumberSpecified() As Boolean
        Get
            Return Me.isHighScaleNumberFieldSpecified
        End Get
        Set
            Me.isHighScaleNumberFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsHtmlFormatted() As System.Nullable(Of Boolean)
        Get
            Return Me.isHtmlFormattedField
        End Get
        Set
            Me.isHtmlFormattedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsHtmlFormattedSpecified() As Boolean
        Get
            Return Me.isHtmlFormattedFieldSpecified
        End Get
        Set
            Me.isHtmlFormattedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsIndexed() As System.Nullable(Of Boolean)
        Get
            Return Me.isIndexedField
        End Get
        Set
            Me.isIndexedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsIndexedSpecified() As Boolean
        Get
            Return Me.isIndexedFieldSpecified
        End Get
        Set
            Me.isIndexedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsListFilterable() As System.Nullable(Of Boolean)
        Get
            Return Me.isListFilterableField
        End Get
        Set
            Me.isListFilterableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsListFilterableSpecified() As Boolean
        Get
            Return Me.isListFilterableFieldSpecified
        End Get
        Set
            Me.isListFilterableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsListSortable() As System.Nullable(Of Boolean)
        Get
            Return Me.isListSortableField
        End Get
        Set
            Me.isListSortableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsListSortableSpecified() As Boolean
        Get
            Return Me.isListSortableFieldSpecified
        End Get
        Set
            Me.isListSortableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsListVisible() As System.Nullable(Of Boolean)
        Get
            Return Me.isListVisibleField
        End Get
        Set
            Me.isListVisibleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsListVisibleSpecified() As Boolean
        Get
            Return Me.isListVisibleFieldSpecified
        End Get
        Set
            Me.isListVisibleFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsNameField() As System.Nullable(Of Boolean)
        Get
            Return Me.isNameFieldField
        End Get
        Set
            Me.isNameFieldField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsNameFieldSpecified() As Boolean
        Get
            Return Me.isNameFieldFieldSpecified
        End Get
        Set
            Me.isNameFieldFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The IsNullable setting on this attribute only governs how Nothing is written in XML. It has
    ''' no link to the value stored in IsNillable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsNillable() As System.Nullable(Of Boolean)
        Get
            Return Me.isNillableField
        End Get
        Set
            Me.isNillableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsNillableSpecified() As Boolean
        Get
            Return Me.isNillableFieldSpecified
        End Get
        Set
            Me.isNillableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPolymorphicForeignKey() As System.Nullable(Of Boolean)
        Get
            Return Me.isPolymorphicForeignKeyField
        End Get
        Set
            Me.isPolymorphicForeignKeyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPolymorphicForeignKeySpecified() As Boolean
        Get
            Return Me.isPolymorphicForeignKeyFieldSpecified
        End Get
        Set
            Me.isPolymorphicForeignKeyFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsSearchPrefilterable() As System.Nullable(Of Boolean)
        Get
            Return Me.isSearchPrefilterableField
        End Get
        Set
            Me.isSearchPrefilterableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsSearchPrefilterableSpecified() As Boolean
        Get
            Return Me.isSearchPrefilterableFieldSpecified
        End Get
        Set
            Me.isSearchPrefilterableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsWorkflowFilterable() As System.Nullable(Of Boolean)
        Get
            Return Me.isWorkflowFilterableField
        End Get
        Set
            Me.isWorkflowFilterableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsWorkflowFilterableSpecified() As Boolean
        Get
            Return Me.isWorkflowFilterableFieldSpecified
        End Get
        Set
            Me.isWorkflowFilterableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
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
    ''' Written as an xs:dateTime. XmlSerializer bases the time-zone part on the Date's Kind: a Utc
    ''' value gets a Z suffix, a Local value gets the machine's offset, and an Unspecified value
    ''' gets none.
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

    ''' <summary>
    ''' Length is sent only when LengthSpecified is True. For example, Length = 255 with the flag
    ''' True writes 255; the same value with the flag False writes no element; the flag True with
    ''' Nothing writes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Length() As System.Nullable(Of Integer)
        Get
            Return Me.lengthField
        End Get
        Set
            Me.lengthField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LengthSpecified() As Boolean
        Get
            Return Me.lengthFieldSpecified
        End Get
        Set
            Me.lengthFieldSpecified = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Particles() As QueryResult
        Get
            Return Me.particlesField
        End Get
        Set
            Me.particlesField = value
        End Set
    End Property

    ''' <summary>
    ''' Precision and Scale are held separately, each with its own flag. Nothing compares them, so a
    ''' Scale larger than Precision is accepted as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Precision() As System.Nullable(Of Integer)
        Get
            Return Me.precisionField
        End Get
        Set
            Me.precisionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PrecisionSpecified() As Boolean
        Get
            Return Me.precisionFieldSpecified
        End Get
        Set
            Me.precisionFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Publisher() As Publisher
        Get
            Return Me.publisherField
        End Get
        Set
            Me.publisherField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PublisherId() As String
        Get
            Return Me.publisherIdField
        End Get
        Set
            Me.publisherIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QualifiedApiName() As String
        Get
            Return Me.qualifiedApiNameField
        End Get
        Set
            Me.qualifiedApiNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReferenceTargetField() As String
        Get
            Return Me.referenceTargetFieldField
        End Get
        Set
            Me.referenceTargetFieldField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as a ReferenceTo wrapper with one referenceTo child per entry. An array of two names
    ''' gives two children, and Nothing gives the wrapper marked nil. Entries that are Nothing are
    ''' skipped because item IsNullable is false.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
     System.Xml.Serialization.XmlArrayItemAttribute("referenceTo", Namespace:="urn:enterprise.soap.sforce.com", IsNullable:=false)>  _
    Public Property ReferenceTo() As String()
        Get
            Return Me.referenceToField
        End Get
        Set
            Me.referenceToField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipDomains() As QueryResult
        Get
            Return Me.relationshipDomainsField
        End Get
        Set
            Me.relationshipDomainsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipName() As String
        Get
            Return Me.relationshipNameField
        End Get
        Set
            Me.relationshipNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored UserFieldAccess directly; nothing fetches it from
    ''' RunningUserFieldAccessId when it is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RunningUserFieldAccess() As UserFieldAccess
        Get
            Return Me.runningUserFieldAccessField
        End Get
        Set
            Me.runningUserFieldAccessField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RunningUserFieldAccessId() As String
        Get
            Return Me.runningUserFieldAccessIdField
        End Get
        Set
            Me.runningUserFieldAccessIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Scale() As System.Nullable(Of Integer)
        Get
            Return Me.scaleField
        End Get
        Set
            Me.scaleField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ScaleSpecified() As Boolean
        Get
            Return Me.scaleFieldSpecified
        End Get
        Set
            Me.scaleFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SecurityClassification() As String
        Get
            Return Me.securityClassificationField
        End Get
        Set
            Me.securityClassificationField = value
        End Set
    End Property

    ''' <summary>
    ''' ServiceDataType and ValueType may hold the same DataType object. XmlSerializer does not keep
    ''' shared references, so it writes that object once under each element, and reading it back
    ''' gives two separate objects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServiceDataType() As DataType
        Get
            Return Me.serviceDataTypeField
        End Get
        Set
            Me.serviceDataTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServiceDataTypeId() As String
        Get
            Return Me.serviceDataTypeIdField
        End Get
        Set
            Me.serviceDataTypeIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ValueType() As DataType
        Get
            Return Me.valueTypeField
        End Get
        Set
            Me.valueTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ValueTypeId() As String
        Get
            Return Me.valueTypeIdField
        End Get
        Set
            Me.valueTypeIdField = value
        End Set
    End Property
End Class

''' <summary>
''' UserFieldAccess links a User to a FieldDefinition and an EntityDefinition and carries three
''' nullable Boolean flags, each with its own Specified companion. It uses the same namespace and
''' attribute setup as the classes above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserFieldAccess
    Inherits sObject

    ''' <summary>
    ''' Plain string key; like the other Id strings here, it is stored without any format or length
    ''' check.
    ''' </summary>
    Private durableIdField As String

    Private entityDefinitionField As EntityDefinition

    Private entityDefinitionIdField As String

    ''' <summary>
    ''' Back-reference to a FieldDefinition. If that FieldDefinition's RunningUserFieldAccess points
    ''' to this object, the pair forms a cycle that XmlSerializer refuses to write.
    ''' </summary>
    Private fieldDefinitionField As FieldDefinition

    Private fieldDefinitionIdField As String

    ''' <summary>
    ''' The three flags are independent. The code lets IsUpdatable be True while IsAccessible is
    ''' False or Nothing.
    ''' </summary>
    Private isAccessibleField As System.Nullable(Of Boolean)

    Private isAccessibleFieldSpecified As Boolean

    Private isCreatableField As System.Nullable(Of Boolean)

    Private isCreatableFieldSpecified As Boolean

    Private isUpdatableField As System.Nullable(Of Boolean)

    Private isUpdatableFieldSpecified As Boolean

    ''' <summary>
    ''' User reference; UserId beside it is not refreshed when this changes.
    ''' </summary>
    Private userField As User

    Private userIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DurableId() As String
        Get
            Return Me.durableIdField
        End Get
        Set
            Me.durableIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of FieldDefinition.EntityDefinition. Nothing checks that the referenced field
    ''' belongs to this entity.
    ''' </summary>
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldDefinition() As FieldDefinition
        Get
            Return Me.fieldDefinitionField
        End Get
        Set
            Me.fieldDefinitionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldDefinitionId() As String
        Get
            Return Me.fieldDefinitionIdField
        End Get
        Set
            Me.fieldDefinitionIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAccessible() As System.Nullable(Of Boolean)
        Get
            Return Me.isAccessibleField
        End Get
        Set
            Me.isAccessibleField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set True together with IsAccessible, or the flag is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAccessibleSpecified() As Boolean
        Get
            Return Me.isAccessibleFieldSpecified
        End Get
        Set
            Me.isAccessibleFieldSpecified = value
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

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCreatableSpecified() As Boolean
        Get
            Return Me.isCreatableFieldSpecified
        End Get
        Set
            Me.isCreatableFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other two flags, it is written only when IsUpdatableSpecified is True.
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
    ''' Stored as given; assigning a User does not set UserId.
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
''' DataType is the smallest record here: two context Id strings, a developer name, a durable id and
''' one nullable flag with its Specified companion. It uses the same XML namespace and attributes as
''' the classes above, and FieldDefinition refers to it through ServiceDataType and ValueType.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class DataType
    Inherits sObject

    ''' <summary>
    ''' String keys with no matching object property in this class, so only the keys are ever
    ''' carried.
    ''' </summary>
    Private contextServiceDataTypeIdField As String

    Private contextWsdlDataTypeIdField As String

    Private developerNameField As String

    Private durableIdField As String

    ''' <summary>
    ''' Nothing and False are told apart in the XML only when IsComplexSpecified is True.
    ''' </summary>
    Private isComplexField As System.Nullable(Of Boolean)

    Private isComplexFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContextServiceDataTypeId() As String
        Get
            Return Me.contextServiceDataTypeIdField
        End Get
        Set
            Me.contextServiceDataTypeIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContextWsdlDataTypeId() As String
        Get
            Return Me.contextWsdlDataTypeIdField
        End Get
        Set
            Me.contextWsdlDataTypeIdField = value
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
    Public Property DurableId() As String
        Get
            Return Me.durableIdField
        End Get
        Set
            Me.durableIdField = value
        End Set
    End Property

    ''' <summary>
    ''' With IsComplexSpecified False, the element is omitted whatever this holds. With it True,
    ''' Nothing is written as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsComplex() As System.Nullable(Of Boolean)
        Get
            Return Me.isComplexField
        End Get
        Set
            Me.isComplexField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer sets this True when it reads an IsComplex element. Callers must set it before
    ''' writing, or IsComplex is dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsComplexSpecified() As Boolean
        Get
            Return Me.isComplexFieldSpecified
        End Get
        Set
            Me.isComplexFieldSpecified = value
        End Set
    End Property
End Class
