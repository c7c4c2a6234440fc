' Maps two more record types of the enterprise SOAP namespace onto XML-serializable classes: a
' per-user permission with a record purchase limit, and a value count tied to a field metric. Each
' property only stores and returns its backing field. Optional integers, dates and flags pair a
' Nullable value with an XmlIgnore'd XxxSpecified Boolean that decides whether the element is
' written. Strings and object references have no flag and are written on every serialization, as
' nil elements when Nothing. References appear both as nested objects and as Id strings, stored
' independently.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")> _
Partial Public Class DataIntegrationRecordPurchasePermission
    Inherits sObject

    ''' <summary>
    ''' The creator as a nested User, independent of createdByIdField, so updating one leaves the
    ''' other unchanged.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Free text with no object property behind it; nothing here checks what it names.
    ''' </summary>
    Private externalObjectField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' The user the permission belongs to, as an object; userIdField holds the same link as text,
    ''' and neither updates the other.
    ''' </summary>
    Private userField As User

    Private userIdField As String

    ''' <summary>
    ''' Accepts any Integer, zero and negative values included, since no range is checked here.
    ''' </summary>
    Private userRecordPurchaseLimitField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Starts False; a caller that sets a limit must also set this True, or the limit is left out
    ''' of the XML.
    ''' </summary>
    Private userRecordPurchaseLimitFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property ExternalObject() As String
        Get
            Return Me.externalObjectField
        End Get
        Set
            Me.externalObjectField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized inline as a nested element carrying every member of the assigned User.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property

    ''' <summary>
    ''' With UserRecordPurchaseLimitSpecified False, the element is omitted whatever the value; with
    ''' it True, Nothing writes a nil element and 50 writes 50.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property UserRecordPurchaseLimit() As System.Nullable(Of Integer)
        Get
            Return Me.userRecordPurchaseLimitField
        End Get
        Set
            Me.userRecordPurchaseLimitField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer finds this flag through the Specified suffix on the property name, not
    ''' through any attribute, so both names must change together.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UserRecordPurchaseLimitSpecified() As Boolean
        Get
            Return Me.userRecordPurchaseLimitFieldSpecified
        End Get
        Set
            Me.userRecordPurchaseLimitFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class DataAssessmentValueMetric
    Inherits sObject

    ''' <summary>
    ''' Pairs a FieldValue string with a ValueCount integer under a parent
    ''' DataAssessmentFieldMetric, which is held both as an object and as an Id; nothing here ties
    ''' the count to any actual tally of values.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    ''' <summary>
    ''' The parent metric as a nested object, written inline with all its members and never checked
    ''' against dataAssessmentFieldMetricIdField.
    ''' </summary>
    Private dataAssessmentFieldMetricField As DataAssessmentFieldMetric

    Private dataAssessmentFieldMetricIdField As String

    ''' <summary>
    ''' The value is carried as a string whatever its source type, so no conversion or formatting
    ''' happens here.
    ''' </summary>
    Private fieldValueField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Plain text, written on every serialization and not checked for uniqueness.
    ''' </summary>
    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' A nested object with no Id string and no Specified flag, written inline or as a nil element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' No check keeps the count non-negative; any Integer is stored as given.
    ''' </summary>
    Private valueCountField As System.Nullable(Of Integer)

    Private valueCountFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DataAssessmentFieldMetric() As DataAssessmentFieldMetric
        Get
            Return Me.dataAssessmentFieldMetricField
        End Get
        Set
            Me.dataAssessmentFieldMetricField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property DataAssessmentFieldMetricId() As String
        Get
            Return Me.dataAssessmentFieldMetricIdField
        End Get
        Set
            Me.dataAssessmentFieldMetricIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property FieldValue() As String
        Get
            Return Me.fieldValueField
        End Get
        Set
            Me.fieldValueField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only while ValueCountSpecified is True. A count of 0 with the flag set writes 0,
    ''' while the same count with the flag False writes nothing, which a reader cannot tell apart
    ''' from a missing count.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property ValueCount() As System.Nullable(Of Integer)
        Get
            Return Me.valueCountField
        End Get
        Set
            Me.valueCountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ValueCountSpecified() As Boolean
        Get
            Return Me.valueCountFieldSpecified
        End Get
        Set
            Me.valueCountFieldSpecified = value
        End Set
    End Property
End Class
