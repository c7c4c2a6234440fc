' Defines two XML-serializable data classes that XmlSerializer maps to and from elements in the
' urn:sobject.enterprise.soap.sforce.com namespace when SOAP messages are built or read, each
' deriving from sObject. Every public property passes straight through to a private backing field
' with no validation or side effects, so callers and the serializer read and write the same stored
' values. Each value-typed member is Nullable and has a companion ...Specified Boolean marked
' XmlIgnore. The serializer checks that Boolean, not the value, to decide whether the element is
' written, so callers must set both. String and object members have no companion and, because they
' carry IsNullable true, are written as nil elements when left Nothing.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Flat record of descriptive attributes: type names, sizes, digits, precision, scale, many
''' three-state flags, labels and reference targets. Nothing here computes or checks anything, so
''' keeping related pairs such as EntityDefinition and EntityDefinitionId consistent is left to
''' whoever fills the object. SerializableAttribute also exposes the private fields to runtime
''' serialization. DebuggerStepThrough makes the debugger skip over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EntityParticle
    Inherits sObject

    ''' <summary>
    ''' Backing store for ByteLength. It stays Nothing until a caller assigns it or the serializer
    ''' reads the element. Whether it is written out depends on byteLengthFieldSpecified, not on
    ''' whether it holds a number.
    ''' </summary>
    Private byteLengthField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Starts False, so a new object leaves ByteLength out of its output even after a number is
    ''' assigned, until this flag is also set True. When XmlSerializer reads a message, it sets this
    ''' True if the element was present.
    ''' </summary>
    Private byteLengthFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string with no Specified partner, so it cannot be left out of output; when Nothing it
    ''' is written as a nil element.
    ''' </summary>
    Private dataTypeField As String

    Private defaultValueFormulaField As String

    Private developerNameField As String

    ''' <summary>
    ''' Integer holder paired with digitsFieldSpecified. The pair gives three outcomes: omitted,
    ''' nil, or a number.
    ''' </summary>
    Private digitsField As System.Nullable(Of Integer)

    Private digitsFieldSpecified As Boolean

    Private durableIdField As String

    ''' <summary>
    ''' Holds a nested EntityDefinition object. It is stored independently of
    ''' entityDefinitionIdField, and neither setter updates the other.
    ''' </summary>
    Private entityDefinitionField As EntityDefinition

    ''' <summary>
    ''' Identifier string kept beside the nested object above. It can be filled while the object is
    ''' Nothing, or the reverse.
    ''' </summary>
    Private entityDefinitionIdField As String

    Private extraTypeInfoField As String

    Private fieldDefinitionField As FieldDefinition

    Private fieldDefinitionIdField As String

    Private inlineHelpTextField As String

    ''' <summary>
    ''' First of many Nullable(Of Boolean) flags, each followed by its own Specified Boolean. Every
    ''' flag works the same way: True, False or Nothing, sent only when its partner is True.
    ''' </summary>
    Private isApiFilterableField As System.Nullable(Of Boolean)

    Private isApiFilterableFieldSpecified As Boolean

    Private isApiGroupableField As System.Nullable(Of Boolean)

    Private isApiGroupableFieldSpecified As Boolean

    Private isApiSortableField As System.Nullable(Of Boolean)

    Private isApiSortableFieldSpecified As Boolean

    Private isAutonumberField As System.Nullable(Of Boolean)

    Private isAutonumberFieldSpecified As Boolean

    Private isCalculatedField As System.Nullable(Of Boolean)

    Private isCalculatedFieldSpecified As Boolean

    Private isCaseSensitiveField As System.Nullable(Of Boolean)

    Private isCaseSensitiveFieldSpecified As Boolean

    Private isCompactLayoutableField As System.Nullable(Of Boolean)

    Private isCompactLayoutableFieldSpecified As Boolean

    Private isComponentField As System.Nullable(Of Boolean)

    Private isComponentFieldSpecified As Boolean

    Private isCompoundField As System.Nullable(Of Boolean)

    Private isCompoundFieldSpecified As Boolean

    Private isCreatableField As System.Nullable(Of Boolean)

    Private isCreatableFieldSpecified As Boolean

    Private isDefaultedOnCreateField As System.Nullable(Of Boolean)

    Private isDefaultedOnCreateFieldSpecified As Boolean

    Private isDependentPicklistField As System.Nullable(Of Boolean)

    Private isDependentPicklistFieldSpecified As Boolean

    Private isDeprecatedAndHiddenField As System.Nullable(Of Boolean)

    Private isDeprecatedAndHiddenFieldSpecified As Boolean

    Private isDisplayLocationInDecimalField As System.Nullable(Of Boolean)

    Private isDisplayLocationInDecimalFieldSpecified As Boolean

    Private isEncryptedField As System.Nullable(Of Boolean)

    Private isEncryptedFieldSpecified As Boolean

    Private isFieldHistoryTrackedField As System.Nullable(Of Boolean)

    Private isFieldHistoryTrackedFieldSpecified As Boolean

    Private isHighScaleNumberField As System.Nullable(Of Boolean)

    Private isHighScaleNumberFieldSpecified As Boolean

    Private isHtmlFormattedField As System.Nullable(Of Boolean)

    Private isHtmlFormattedFieldSpecified As Boolean

    Private isIdLookupField As System.Nullable(Of Boolean)

    Private isIdLookupFieldSpecified As Boolean

    Private isLayoutableField As System.Nullable(Of Boolean)

    Private isLayoutableFieldSpecified As Boolean

    Private isListVisibleField As System.Nullable(Of Boolean)

    Private isListVisibleFieldSpecified As Boolean

    ''' <summary>
    ''' The backing name ends in FieldField because the property is IsNameField and this class adds
    ''' the Field suffix to every property name. The Specified partner follows the same pattern.
    ''' </summary>
    Private isNameFieldField As System.Nullable(Of Boolean)

    Private isNameFieldFieldSpecified As Boolean

    Private isNamePointingField As System.Nullable(Of Boolean)

    Private isNamePointingFieldSpecified As Boolean

    Private isNillableField As System.Nullable(Of Boolean)

    Private isNillableFieldSpecified As Boolean

    Private isPermissionableField As System.Nullable(Of Boolean)

    Private isPermissionableFieldSpecified As Boolean

    Private isUniqueField As System.Nullable(Of Boolean)

    Private isUniqueFieldSpecified As Boolean

    Private isUpdatableField As System.Nullable(Of Boolean)

    Private isUpdatableFieldSpecified As Boolean

    Private isWorkflowFilterableField As System.Nullable(Of Boolean)

    Private isWorkflowFilterableFieldSpecified As Boolean

    Private isWriteRequiresMasterReadField As System.Nullable(Of Boolean)

    Private isWriteRequiresMasterReadFieldSpecified As Boolean

    Private labelField As String

    Private lengthField As System.Nullable(Of Integer)

    Private lengthFieldSpecified As Boolean

    Private maskField As String

    Private maskTypeField As String

    Private masterLabelField As String

    Private nameField As String

    Private namespacePrefixField As String

    ''' <summary>
    ''' Nested QueryResult rather than a plain list. Its structure comes from that type, and this
    ''' class only holds the reference.
    ''' </summary>
    Private picklistValuesField As QueryResult

    Private precisionField As System.Nullable(Of Integer)

    Private precisionFieldSpecified As Boolean

    Private qualifiedApiNameField As String

    Private referenceTargetFieldField As String

    ''' <summary>
    ''' String array backing ReferenceTo. It is Nothing until assigned or read, and it is stored by
    ''' reference, so later changes to the caller's array show up here.
    ''' </summary>
    Private referenceToField() As String

    Private relationshipNameField As String

    Private relationshipOrderField As System.Nullable(Of Integer)

    Private relationshipOrderFieldSpecified As Boolean

    Private scaleField As System.Nullable(Of Integer)

    Private scaleFieldSpecified As Boolean

    ''' <summary>
    ''' Two DataType references, this one and valueTypeField, each paired with its own Id string. As
    ''' with the entity definition pair, nothing links an object to its Id.
    ''' </summary>
    Private serviceDataTypeField As DataType

    Private serviceDataTypeIdField As String

    Private valueTypeField As DataType

    Private valueTypeIdField As String

    ''' <summary>
    ''' IsNullable true matters only once ByteLengthSpecified is True. For example, Specified True
    ''' with value 16 writes the number, Specified True with Nothing writes an xsi:nil element, and
    ''' Specified False writes nothing at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ByteLength() As System.Nullable(Of Integer)
        Get
            Return Me.byteLengthField
        End Get
        Set
            Me.byteLengthField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer still finds it by the name
    ''' ByteLength plus Specified and uses it to control the ByteLength element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ByteLengthSpecified() As Boolean
        Get
            Return Me.byteLengthFieldSpecified
        End Get
        Set
            Me.byteLengthFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A reference type needs no Specified companion. Nothing is sent as a nil element rather than
    ''' omitted, so the receiver always sees this member.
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

    ''' <summary>
    ''' Setting an empty string differs from Nothing: the element is written with empty content
    ''' instead of being marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultValueFormula() As String
        Get
            Return Me.defaultValueFormulaField
        End Get
        Set
            Me.defaultValueFormulaField = value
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
    ''' Assigning Digits alone does not change DigitsSpecified. The two setters are separate, so
    ''' code that fills values by hand must set both or Digits will not be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Digits() As System.Nullable(Of Integer)
        Get
            Return Me.digitsField
        End Get
        Set
            Me.digitsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DigitsSpecified() As Boolean
        Get
            Return Me.digitsFieldSpecified
        End Get
        Set
            Me.digitsFieldSpecified = value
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
    ''' Returns the stored reference itself, so changing the returned object's members changes what
    ''' this object will serialize. The nested object is written as a child element holding its own
    ''' members.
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

    ''' <summary>
    ''' Only an identifier string. Setting it does not load or clear EntityDefinition.
    ''' </summary>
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
    ''' Same pattern as EntityDefinition: a nested FieldDefinition object stored apart from
    ''' FieldDefinitionId. Either one may be Nothing while the other is set.
    ''' </summary>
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
    Public Property InlineHelpText() As String
        Get
            Return Me.inlineHelpTextField
        End Get
        Set
            Me.inlineHelpTextField = value
        End Set
    End Property

    ''' <summary>
    ''' Three states are possible: Nothing, True or False. A receiver can tell "not sent" from "sent
    ''' as nil" only through IsApiFilterableSpecified.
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
    ''' After deserialization, False here means the element was absent, while True with
    ''' IsApiFilterable Nothing means it arrived as nil.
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
    Public Property IsAutonumber() As System.Nullable(Of Boolean)
        Get
            Return Me.isAutonumberField
        End Get
        Set
            Me.isAutonumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAutonumberSpecified() As Boolean
        Get
            Return Me.isAutonumberFieldSpecified
        End Get
        Set
            Me.isAutonumberFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same value and Specified pairing as the flags above. The only difference between
    ''' these flags is the element name.
    ''' </summary>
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
    Public Property IsCaseSensitive() As System.Nullable(Of Boolean)
        Get
            Return Me.isCaseSensitiveField
        End Get
        Set
            Me.isCaseSensitiveField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCaseSensitiveSpecified() As Boolean
        Get
            Return Me.isCaseSensitiveFieldSpecified
        End Get
        Set
            Me.isCaseSensitiveFieldSpecified = value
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
    Public Property IsComponent() As System.Nullable(Of Boolean)
        Get
            Return Me.isComponentField
        End Get
        Set
            Me.isComponentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsComponentSpecified() As Boolean
        Get
            Return Me.isComponentFieldSpecified
        End Get
        Set
            Me.isComponentFieldSpecified = value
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

    ''' <summary>
    ''' For example, IsCreatable = True with IsCreatableSpecified left False writes no element. The
    ''' receiver then gets no value, not True.
    ''' </summary>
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefaultedOnCreate() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultedOnCreateField
        End Get
        Set
            Me.isDefaultedOnCreateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDefaultedOnCreateSpecified() As Boolean
        Get
            Return Me.isDefaultedOnCreateFieldSpecified
        End Get
        Set
            Me.isDefaultedOnCreateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDependentPicklist() As System.Nullable(Of Boolean)
        Get
            Return Me.isDependentPicklistField
        End Get
        Set
            Me.isDependentPicklistField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDependentPicklistSpecified() As Boolean
        Get
            Return Me.isDependentPicklistFieldSpecified
        End Get
        Set
            Me.isDependentPicklistFieldSpecified = value
        End Set
    End Property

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
    ''' Nullable Boolean like the others. The long name is used as the element name without change.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDisplayLocationInDecimal() As System.Nullable(Of Boolean)
        Get
            Return Me.isDisplayLocationInDecimalField
        End Get
        Set
            Me.isDisplayLocationInDecimalField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDisplayLocationInDecimalSpecified() As Boolean
        Get
            Return Me.isDisplayLocationInDecimalFieldSpecified
        End Get
        Set
            Me.isDisplayLocationInDecimalFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsEncrypted() As System.Nullable(Of Boolean)
        Get
            Return Me.isEncryptedField
        End Get
        Set
            Me.isEncryptedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEncryptedSpecified() As Boolean
        Get
            Return Me.isEncryptedFieldSpecified
        End Get
        Set
            Me.isEncryptedFieldSpecified = value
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
    Public Property IsIdLookup() As System.Nullable(Of Boolean)
        Get
            Return Me.isIdLookupField
        End Get
        Set
            Me.isIdLookupField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsIdLookupSpecified() As Boolean
        Get
            Return Me.isIdLookupFieldSpecified
        End Get
        Set
            Me.isIdLookupFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsLayoutable() As System.Nullable(Of Boolean)
        Get
            Return Me.isLayoutableField
        End Get
        Set
            Me.isLayoutableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsLayoutableSpecified() As Boolean
        Get
            Return Me.isLayoutableFieldSpecified
        End Get
        Set
            Me.isLayoutableFieldSpecified = value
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

    ''' <summary>
    ''' Property name is IsNameField while its fields are isNameFieldField and
    ''' isNameFieldFieldSpecified. The serializer pairs this property with IsNameFieldSpecified by
    ''' property name, not by field name.
    ''' </summary>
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsNamePointing() As System.Nullable(Of Boolean)
        Get
            Return Me.isNamePointingField
        End Get
        Set
            Me.isNamePointingField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsNamePointingSpecified() As Boolean
        Get
            Return Me.isNamePointingFieldSpecified
        End Get
        Set
            Me.isNamePointingFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Describes nillability in the data, but its own serialization follows the same Specified rule
    ''' as every other flag here.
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
    Public Property IsPermissionable() As System.Nullable(Of Boolean)
        Get
            Return Me.isPermissionableField
        End Get
        Set
            Me.isPermissionableField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPermissionableSpecified() As Boolean
        Get
            Return Me.isPermissionableFieldSpecified
        End Get
        Set
            Me.isPermissionableFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsUnique() As System.Nullable(Of Boolean)
        Get
            Return Me.isUniqueField
        End Get
        Set
            Me.isUniqueField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsUniqueSpecified() As Boolean
        Get
            Return Me.isUniqueFieldSpecified
        End Get
        Set
            Me.isUniqueFieldSpecified = value
        End Set
    End Property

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

    ''' <summary>
    ''' Last of the Nullable(Of Boolean) flags. Its Specified partner follows the same rule.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsWriteRequiresMasterRead() As System.Nullable(Of Boolean)
        Get
            Return Me.isWriteRequiresMasterReadField
        End Get
        Set
            Me.isWriteRequiresMasterReadField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsWriteRequiresMasterReadSpecified() As Boolean
        Get
            Return Me.isWriteRequiresMasterReadFieldSpecified
        End Get
        Set
            Me.isWriteRequiresMasterReadFieldSpecified = value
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

    ''' <summary>
    ''' Integer paired with LengthSpecified. For example, setting Length = 255 and LengthSpecified =
    ''' True writes 255, and resetting Length to Nothing with the flag still True writes a nil
    ''' element.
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

    ''' <summary>
    ''' Mask and MaskType are separate strings. Nothing here checks that one is set when the other
    ''' is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Mask() As String
        Get
            Return Me.maskField
        End Get
        Set
            Me.maskField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MaskType() As String
        Get
            Return Me.maskTypeField
        End Get
        Set
            Me.maskTypeField = value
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

    ''' <summary>
    ''' The element name comes from the property name Name, not from the backing field nameField.
    ''' </summary>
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
    ''' Plain string; Nothing is sent as nil.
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
    ''' Holds a whole QueryResult as a nested element. Nothing sends a nil element rather than an
    ''' empty result.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PicklistValues() As QueryResult
        Get
            Return Me.picklistValuesField
        End Get
        Set
            Me.picklistValuesField = value
        End Set
    End Property

    ''' <summary>
    ''' Precision and Scale each have their own Specified flag. Sending Precision 18 and Scale 2
    ''' needs all four properties set; setting only the values sends neither.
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

    ''' <summary>
    ''' Separate from Name and DeveloperName. No member derives one from another.
    ''' </summary>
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
    ''' Written as a wrapper element with one child per array entry. For example, a two-entry array
    ''' gives two referenceTo children. The children use urn:enterprise.soap.sforce.com, not the
    ''' type's own namespace, and the wrapper is written as nil when the array is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
     System.Xml.Serialization.XmlArrayItemAttribute("referenceTo", [Namespace]:="urn:enterprise.soap.sforce.com", IsNullable:=false)>  _
    Public Property ReferenceTo() As String()
        Get
            Return Me.referenceToField
        End Get
        Set
            Me.referenceToField = value
        End Set
    End Property

    ''' <summary>
    ''' Plain string, independent of ReferenceTo and RelationshipOrder.
    ''' </summary>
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
    ''' Integer paired with RelationshipOrderSpecified. The same three outcomes apply: omitted, nil,
    ''' or a number.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipOrder() As System.Nullable(Of Integer)
        Get
            Return Me.relationshipOrderField
        End Get
        Set
            Me.relationshipOrderField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RelationshipOrderSpecified() As Boolean
        Get
            Return Me.relationshipOrderFieldSpecified
        End Get
        Set
            Me.relationshipOrderFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Scale is sent only when ScaleSpecified is True. Assigning 0 is a real value and is written
    ''' as 0, unlike leaving it Nothing.
    ''' </summary>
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

    ''' <summary>
    ''' Nested DataType object, separate from ServiceDataTypeId, with no link between the two.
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

    ''' <summary>
    ''' A second DataType reference, kept apart from ServiceDataType. The two may hold the same
    ''' object or different ones.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ValueType() As DataType
        Get
            Return Me.valueTypeField
        End Get
        Set
            Me.valueTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Last member of the class. The Id string is independent of ValueType, and Nothing is sent as
    ''' a nil element.
    ''' </summary>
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
''' Record that links an assignee User to a PermissionSetLicense and carries creator, modifier and
''' timestamp audit values. It uses the same serialization rules as EntityParticle: dates and the
''' deleted flag are Nullable with Specified partners, while User and license references are plain
''' references sent as nil when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PermissionSetLicenseAssign
    Inherits sObject

    ''' <summary>
    ''' Nested User object for the assignee, stored apart from assigneeIdField. Setting one does not
    ''' update the other.
    ''' </summary>
    Private assigneeField As User

    Private assigneeIdField As String

    ''' <summary>
    ''' CreatedBy and LastModifiedBy are separate User references. They may point to the same User
    ''' instance or to different ones.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Nullable Date paired with createdDateFieldSpecified. The date is sent only when the flag is
    ''' True, so a default new object sends no creation time.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Three-state deleted flag, Nothing, True or False. Its Specified partner decides whether the
    ''' element appears.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    ''' <summary>
    ''' Same Date and Specified pattern as the creation date. Nothing here keeps it later than or
    ''' equal to the creation date.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private permissionSetLicenseField As PermissionSetLicense

    Private permissionSetLicenseIdField As String

    ''' <summary>
    ''' Third timestamp, separate from LastModifiedDate. It is kept in its own field with its own
    ''' Specified flag.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Assignee() As User
        Get
            Return Me.assigneeField
        End Get
        Set
            Me.assigneeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssigneeId() As String
        Get
            Return Me.assigneeIdField
        End Get
        Set
            Me.assigneeIdField = value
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
    ''' XmlSerializer writes Date values as xs:dateTime text. DateTimeKind affects the zone part
    ''' written: Utc adds Z, Local adds an offset, Unspecified adds neither.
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
    ''' After reading a message, True means CreatedDate arrived. It may still be Nothing if the
    ''' element was nil.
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
    ''' For example, IsDeleted = False with IsDeletedSpecified True writes false explicitly, while
    ''' leaving the flag False sends nothing.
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
    ''' Returns the stored User reference itself, so edits through it change what this object will
    ''' serialize.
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
    ''' Nested license object, independent of PermissionSetLicenseId. Callers that send only the Id
    ''' can leave this Nothing, and it then goes out as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSetLicense() As PermissionSetLicense
        Get
            Return Me.permissionSetLicenseField
        End Get
        Set
            Me.permissionSetLicenseField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionSetLicenseId() As String
        Get
            Return Me.permissionSetLicenseIdField
        End Get
        Set
            Me.permissionSetLicenseIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Same rules as the other dates: the value and SystemModstampSpecified must both be set for
    ''' the timestamp to be sent.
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
    ''' Final Specified flag. It is left out of the XML by XmlIgnore and controls only whether
    ''' SystemModstamp is written.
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
