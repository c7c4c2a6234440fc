' Declares four record classes in the enterprise SOAP sObject XML namespace so that XmlSerializer
' can write them into outgoing messages and read them back from incoming ones. Each class derives
' from sObject and keeps one private backing field per element. A public property reads and writes
' each field, with no conversion, validation or cross-field logic. Value-typed elements are
' Nullable and are paired with an XmlIgnore Boolean ending in Specified, which XmlSerializer
' checks before writing the element and sets after reading it. The classes point at one another
' through typed properties, and each such link is kept apart from its matching Id string.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Puts every element this class writes into the enterprise sObject namespace. Serializable allows
''' runtime serialization as well as XML. DebuggerStepThrough makes the debugger step over the
''' one-line accessors. DesignerCategory("code") makes the IDE open the file as code.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class DataAssessmentFieldMetric
    Inherits sObject
    
    ''' <summary>
    ''' Holds the creator as a User object, separately from createdByIdField. Assigning one never
    ''' updates the other, so code that changes the creator has to set both itself.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that "no date" is a real state, not a default date. Whether the element goes on
    ''' the wire is decided by createdDateFieldSpecified, not by this value.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts as False. A newly built object therefore omits CreatedDate from its XML, even after a
    ''' date is assigned, until this flag is set to True. XmlSerializer sets it to True when it
    ''' reads a CreatedDate element.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Reference-typed fields like this String have no Specified partner. Because their properties
    ''' carry IsNullable:=true, a Nothing value is written as an element marked xsi:nil="true", not
    ''' left out.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' The parent metric object and the Id string on the next field are independent copies. After
    ''' deserialization either one may be filled while the other is Nothing, depending on which
    ''' elements the message held.
    ''' </summary>
    Private dataAssessmentMetricField As DataAssessmentMetric
    
    Private dataAssessmentMetricIdField As String
    
    ''' <summary>
    ''' Typed as QueryResult rather than an array, so nested records arrive wrapped in that type.
    ''' Like other reference members, it needs no Specified flag to be written.
    ''' </summary>
    Private dataAssessmentValueMetricsField As QueryResult
    
    Private fieldNameField As String
    
    ''' <summary>
    ''' Three-state: True, False or Nothing. Nothing differs from False and goes out as xsi:nil only
    ''' when isDeletedFieldSpecified is True.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' The last-modified pair repeats the created-by pattern: a User object plus an Id string that
    ''' the class never keeps in step with each other.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' The four counters from here down accept any Integer, including negatives, and nothing checks
    ''' that they add up. Each counter has its own Specified flag, so sending one count does not
    ''' send the others.
    ''' </summary>
    Private numMatchedBlanksField As System.Nullable(Of Integer)
    
    Private numMatchedBlanksFieldSpecified As Boolean
    
    ''' <summary>
    ''' numMatchedDifferentField and its flag follow the same rule as the blanks counter above. The
    ''' element is emitted only when the flag is True, whatever this field holds.
    ''' </summary>
    Private numMatchedDifferentField As System.Nullable(Of Integer)
    
    Private numMatchedDifferentFieldSpecified As Boolean
    
    Private numMatchedInSyncField As System.Nullable(Of Integer)
    
    Private numMatchedInSyncFieldSpecified As Boolean
    
    Private numUnmatchedBlanksField As System.Nullable(Of Integer)
    
    Private numUnmatchedBlanksFieldSpecified As Boolean
    
    ''' <summary>
    ''' The timestamp is a Nullable Date with its own Specified flag. XmlSerializer writes it in
    ''' xs:dateTime form when emitted.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Last backing field of the class, a reference member with no Specified flag. A Nothing value
    ''' still produces an xsi:nil element because of the property's IsNullable setting.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Every property in these classes uses this pattern: the getter returns the backing field and
    ''' the setter stores value exactly as given. No element name is supplied, so the XML element
    ''' takes the property name, and renaming a property changes the wire element and stops existing
    ''' messages from mapping.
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
    
    ''' <summary>
    ''' Example: with CreatedDate set to a date and CreatedDateSpecified left False, the serializer
    ''' writes no CreatedDate element. With the flag True and CreatedDate = Nothing, it writes the
    ''' element with xsi:nil="true".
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
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still finds it by the name
    ''' CreatedDate plus Specified, so renaming either property silently breaks the pairing.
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
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns whatever object was last assigned or read from XML. Nothing here looks it up from
    ''' DataAssessmentMetricId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataAssessmentMetric() As DataAssessmentMetric
        Get
            Return Me.dataAssessmentMetricField
        End Get
        Set
            Me.dataAssessmentMetricField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain Id string with no format check. Any text assigned is serialized as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataAssessmentMetricId() As String
        Get
            Return Me.dataAssessmentMetricIdField
        End Get
        Set
            Me.dataAssessmentMetricIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reading this property does not fetch anything. It is Nothing unless set in code or filled
    ''' from a message that contained the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataAssessmentValueMetrics() As QueryResult
        Get
            Return Me.dataAssessmentValueMetricsField
        End Get
        Set
            Me.dataAssessmentValueMetricsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldName() As String
        Get
            Return Me.fieldNameField
        End Get
        Set
            Me.fieldNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted reads back whatever was stored. A caller building a message must also set
    ''' IsDeletedSpecified to True for the value to be sent.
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
    ''' LastModifiedDate pairs with LastModifiedDateSpecified in the same way as CreatedDate.
    ''' Assigning the date alone does not make it serialize.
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: NumMatchedBlanks = 3 with NumMatchedBlanksSpecified = True emits an element holding
    ''' 3. Leaving the flag False omits the element, even though the property still reads back 3.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumMatchedBlanks() As System.Nullable(Of Integer)
        Get
            Return Me.numMatchedBlanksField
        End Get
        Set
            Me.numMatchedBlanksField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The NumMatchedBlanks setter never flips this flag. Callers building outgoing objects must
    ''' set it themselves, and after deserialization it shows whether the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumMatchedBlanksSpecified() As Boolean
        Get
            Return Me.numMatchedBlanksFieldSpecified
        End Get
        Set
            Me.numMatchedBlanksFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumMatchedDifferent() As System.Nullable(Of Integer)
        Get
            Return Me.numMatchedDifferentField
        End Get
        Set
            Me.numMatchedDifferentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumMatchedDifferentSpecified() As Boolean
        Get
            Return Me.numMatchedDifferentFieldSpecified
        End Get
        Set
            Me.numMatchedDifferentFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumMatchedInSync() As System.Nullable(Of Integer)
        Get
            Return Me.numMatchedInSyncField
        End Get
        Set
            Me.numMatchedInSyncField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumMatchedInSyncSpecified() As Boolean
        Get
            Return Me.numMatchedInSyncFieldSpecified
        End Get
        Set
            Me.numMatchedInSyncFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' NumUnmatchedBlanks is stored exactly as given. A value of 0 is sent as 0 when its flag is
    ''' True, which differs from the element being absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumUnmatchedBlanks() As System.Nullable(Of Integer)
        Get
            Return Me.numUnmatchedBlanksField
        End Get
        Set
            Me.numUnmatchedBlanksField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumUnmatchedBlanksSpecified() As Boolean
        Get
            Return Me.numUnmatchedBlanksFieldSpecified
        End Get
        Set
            Me.numUnmatchedBlanksFieldSpecified = value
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
    ''' Controls output of SystemModstamp only. Each date in the class has its own flag, so setting
    ''' this one leaves CreatedDate and LastModifiedDate unaffected.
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
''' Shares the audit members of the field-metric class but carries run-level counts instead of
''' per-value ones. The two classes are linked only through typed properties, with this one holding
''' its related records in a QueryResult.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class DataAssessmentMetric
    Inherits sObject
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Neither class writes to the other. This collection is therefore not kept in step with the
    ''' DataAssessmentMetric property on the field-metric objects.
    ''' </summary>
    Private dataAssessmentMetricsField As QueryResult
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Six run-level counts start here, each a Nullable(Of Integer) with its own Specified flag. No
    ''' rule such as NumMatched plus NumUnmatched equalling NumTotal is enforced: NumTotal = 10,
    ''' NumMatched = 4, NumUnmatched = 4 is accepted and sent unchanged.
    ''' </summary>
    Private numDuplicatesField As System.Nullable(Of Integer)
    
    Private numDuplicatesFieldSpecified As Boolean
    
    ''' <summary>
    ''' numMatchedField is separate from numMatchedDifferentField further down. Setting one count
    ''' changes neither the other nor its flag.
    ''' </summary>
    Private numMatchedField As System.Nullable(Of Integer)
    
    Private numMatchedFieldSpecified As Boolean
    
    Private numMatchedDifferentField As System.Nullable(Of Integer)
    
    Private numMatchedDifferentFieldSpecified As Boolean
    
    Private numProcessedField As System.Nullable(Of Integer)
    
    Private numProcessedFieldSpecified As Boolean
    
    ''' <summary>
    ''' numTotalField has no link to numProcessedField. A NumProcessed larger than NumTotal is
    ''' stored without complaint.
    ''' </summary>
    Private numTotalField As System.Nullable(Of Integer)
    
    Private numTotalFieldSpecified As Boolean
    
    ''' <summary>
    ''' Defaults to False, like every Specified flag here. A metric built in code sends none of its
    ''' counts until each flag is set.
    ''' </summary>
    Private numUnmatchedField As System.Nullable(Of Integer)
    
    Private numUnmatchedFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userRecordAccessField As UserRecordAccess
    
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
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DataAssessmentMetrics() As QueryResult
        Get
            Return Me.dataAssessmentMetricsField
        End Get
        Set
            Me.dataAssessmentMetricsField = value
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' NumDuplicates is a straight pass-through. Nothing stored here is checked against the other
    ''' counts.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumDuplicates() As System.Nullable(Of Integer)
        Get
            Return Me.numDuplicatesField
        End Get
        Set
            Me.numDuplicatesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumDuplicatesSpecified() As Boolean
        Get
            Return Me.numDuplicatesFieldSpecified
        End Get
        Set
            Me.numDuplicatesFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A NumMatched value of Nothing with NumMatchedSpecified True is written as xsi:nil, so the
    ''' element is present with no number.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumMatched() As System.Nullable(Of Integer)
        Get
            Return Me.numMatchedField
        End Get
        Set
            Me.numMatchedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumMatchedSpecified() As Boolean
        Get
            Return Me.numMatchedFieldSpecified
        End Get
        Set
            Me.numMatchedFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumMatchedDifferent() As System.Nullable(Of Integer)
        Get
            Return Me.numMatchedDifferentField
        End Get
        Set
            Me.numMatchedDifferentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumMatchedDifferentSpecified() As Boolean
        Get
            Return Me.numMatchedDifferentFieldSpecified
        End Get
        Set
            Me.numMatchedDifferentFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' NumProcessed changes nothing else when set. Progress-style figures must be assigned one by
    ''' one along with their flags.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumProcessed() As System.Nullable(Of Integer)
        Get
            Return Me.numProcessedField
        End Get
        Set
            Me.numProcessedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumProcessedSpecified() As Boolean
        Get
            Return Me.numProcessedFieldSpecified
        End Get
        Set
            Me.numProcessedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' NumTotal is read back exactly as stored. Code that computes ratios from it must handle both
    ''' Nothing and 0 itself, since the class supplies no default.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumTotal() As System.Nullable(Of Integer)
        Get
            Return Me.numTotalField
        End Get
        Set
            Me.numTotalField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When a message omits NumTotal, this flag stays False and NumTotal stays Nothing. Reading the
    ''' flag tells an absent element apart from one sent as nil only together with the value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumTotalSpecified() As Boolean
        Get
            Return Me.numTotalFieldSpecified
        End Get
        Set
            Me.numTotalFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumUnmatched() As System.Nullable(Of Integer)
        Get
            Return Me.numUnmatchedField
        End Get
        Set
            Me.numUnmatchedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumUnmatchedSpecified() As Boolean
        Get
            Return Me.numUnmatchedFieldSpecified
        End Get
        Set
            Me.numUnmatchedFieldSpecified = value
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
''' Links one Dashboard (through Item and ItemId) to one TagDefinition (through TagDefinition and
''' TagDefinitionId). Unlike the other classes, it has no created-by or last-modified members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class DashboardTag
    Inherits sObject
    
    ''' <summary>
    ''' Only CreatedDate, IsDeleted and SystemModstamp carry Specified flags in this class. Every
    ''' other member is a reference type that serializes as nil when Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed to the Dashboard class declared below, giving a direct object link from tag to
    ''' dashboard.
    ''' </summary>
    Private itemField As Dashboard
    
    ''' <summary>
    ''' Carries the same link as itemField but as a string. Neither is filled from the other.
    ''' </summary>
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' tagDefinitionField and tagDefinitionIdField follow the object-plus-Id pattern, and the class
    ''' keeps them apart just like the Item pair.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    ''' <summary>
    ''' A free string with no enumeration behind it. Any value set is sent as is, and any value
    ''' received is accepted.
    ''' </summary>
    Private typeField As String
    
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
    
    ''' <summary>
    ''' Item returns the stored Dashboard reference. An empty Item element with xsi:nil reads back
    ''' as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Dashboard
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' TagDefinitionId is a plain string pass-through. It does not change when TagDefinition is
    ''' assigned.
    ''' </summary>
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
    ''' Because no ElementName is given, the element is named Type after this property. Renaming the
    ''' property would change the wire element.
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
''' Holds layout, colour and title settings, folder and running-user links, audit dates and several
''' QueryResult-typed related collections. It stores every value as given and computes nothing from
''' them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Dashboard
    Inherits sObject
    
    ''' <summary>
    ''' None of the QueryResult-typed members in this class carries a Specified flag. Each stays
    ''' Nothing until assigned or until read from a message that contains it.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private backgroundDirectionField As String
    
    ''' <summary>
    ''' The background and colour settings here are Nullable(Of Integer), each with its own flag.
    ''' The class does no conversion, so whatever number is assigned is sent as an integer element.
    ''' </summary>
    Private backgroundEndField As System.Nullable(Of Integer)
    
    Private backgroundEndFieldSpecified As Boolean
    
    Private backgroundStartField As System.Nullable(Of Integer)
    
    Private backgroundStartFieldSpecified As Boolean
    
    ''' <summary>
    ''' chartThemeField and colorPaletteField are free strings. No list of allowed values is checked
    ''' before sending.
    ''' </summary>
    Private chartThemeField As String
    
    Private colorPaletteField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private dashboardComponentsField As QueryResult
    
    ''' <summary>
    ''' Held as a String even though the name mentions a date. XmlSerializer copies the text without
    ''' parsing it, so a caller wanting a Date must convert it, and malformed text raises no error
    ''' here.
    ''' </summary>
    Private dashboardResultRefreshedDateField As String
    
    Private dashboardResultRunningUserField As String
    
    Private descriptionField As String
    
    Private developerNameField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    ''' <summary>
    ''' Folder object and folderIdField are independent, and folderNameField is a third separate
    ''' copy. Changing one of the three leaves the other two as they were.
    ''' </summary>
    Private folderField As Folder
    
    Private folderIdField As String
    
    Private folderNameField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The last-referenced and last-viewed dates each need their own Specified flag set before they
    ''' are sent. Both flags default to False.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The column size settings leftSizeField, middleSizeField and rightSizeField are Strings, not
    ''' numbers, so no range check applies and any text is sent.
    ''' </summary>
    Private leftSizeField As String
    
    Private middleSizeField As String
    
    Private namespacePrefixField As String
    
    Private parentEntitiesField As QueryResult
    
    Private rightSizeField As String
    
    ''' <summary>
    ''' runningUserField and runningUserIdField form another object-plus-Id pair that the class
    ''' never keeps in step.
    ''' </summary>
    Private runningUserField As User
    
    Private runningUserIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    ''' <summary>
    ''' textColorField pairs with textColorFieldSpecified. An assigned colour is dropped from the
    ''' XML while the flag is False.
    ''' </summary>
    Private textColorField As System.Nullable(Of Integer)
    
    Private textColorFieldSpecified As Boolean
    
    Private titleField As String
    
    Private titleColorField As System.Nullable(Of Integer)
    
    Private titleColorFieldSpecified As Boolean
    
    ''' <summary>
    ''' Title size is a Nullable(Of Integer) with no bounds. Zero or negative values are stored and
    ''' sent when the flag is True.
    ''' </summary>
    Private titleSizeField As System.Nullable(Of Integer)
    
    Private titleSizeFieldSpecified As Boolean
    
    Private typeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BackgroundDirection() As String
        Get
            Return Me.backgroundDirectionField
        End Get
        Set
            Me.backgroundDirectionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BackgroundEnd() As System.Nullable(Of Integer)
        Get
            Return Me.backgroundEndField
        End Get
        Set
            Me.backgroundEndField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BackgroundEndSpecified() As Boolean
        Get
            Return Me.backgroundEndFieldSpecified
        End Get
        Set
            Me.backgroundEndFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: BackgroundStart = 5 with BackgroundStartSpecified False writes no BackgroundStart
    ''' element. Setting the flag to True writes it with 5.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BackgroundStart() As System.Nullable(Of Integer)
        Get
            Return Me.backgroundStartField
        End Get
        Set
            Me.backgroundStartField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BackgroundStartSpecified() As Boolean
        Get
            Return Me.backgroundStartFieldSpecified
        End Get
        Set
            Me.backgroundStartFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChartTheme() As String
        Get
            Return Me.chartThemeField
        End Get
        Set
            Me.chartThemeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ColorPalette() As String
        Get
            Return Me.colorPaletteField
        End Get
        Set
            Me.colorPaletteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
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
    Public Property DashboardComponents() As QueryResult
        Get
            Return Me.dashboardComponentsField
        End Get
        Set
            Me.dashboardComponentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the raw text last stored. There is no date parsing in either direction.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DashboardResultRefreshedDate() As String
        Get
            Return Me.dashboardResultRefreshedDateField
        End Get
        Set
            Me.dashboardResultRefreshedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DashboardResultRunningUser() As String
        Get
            Return Me.dashboardResultRunningUserField
        End Get
        Set
            Me.dashboardResultRunningUserField = value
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
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Folder() As Folder
        Get
            Return Me.folderField
        End Get
        Set
            Me.folderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FolderId() As String
        Get
            Return Me.folderIdField
        End Get
        Set
            Me.folderIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' FolderName is a separate string and is not read from the Folder object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FolderName() As String
        Get
            Return Me.folderNameField
        End Get
        Set
            Me.folderNameField = value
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
    ''' LastReferencedDate works with LastReferencedDateSpecified. After deserialization the flag is
    ''' True only if the element appeared.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LeftSize() As String
        Get
            Return Me.leftSizeField
        End Get
        Set
            Me.leftSizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MiddleSize() As String
        Get
            Return Me.middleSizeField
        End Get
        Set
            Me.middleSizeField = value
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
    ''' ParentEntities is Nothing by default. Callers iterating it must handle Nothing when the
    ''' message did not include the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RightSize() As String
        Get
            Return Me.rightSizeField
        End Get
        Set
            Me.rightSizeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting RunningUser does not change RunningUserId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RunningUser() As User
        Get
            Return Me.runningUserField
        End Get
        Set
            Me.runningUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RunningUserId() As String
        Get
            Return Me.runningUserIdField
        End Get
        Set
            Me.runningUserIdField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' TextColor stores the integer unchanged. Any meaning given to its bits is left to callers.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TextColor() As System.Nullable(Of Integer)
        Get
            Return Me.textColorField
        End Get
        Set
            Me.textColorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TextColorSpecified() As Boolean
        Get
            Return Me.textColorFieldSpecified
        End Get
        Set
            Me.textColorFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TitleColor() As System.Nullable(Of Integer)
        Get
            Return Me.titleColorField
        End Get
        Set
            Me.titleColorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TitleColorSpecified() As Boolean
        Get
            Return Me.titleColorFieldSpecified
        End Get
        Set
            Me.titleColorFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' TitleSize reads back as Nothing when the message omits it, and TitleSizeSpecified then stays
    ''' False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TitleSize() As System.Nullable(Of Integer)
        Get
            Return Me.titleSizeField
        End Get
        Set
            Me.titleSizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TitleSizeSpecified() As Boolean
        Get
            Return Me.titleSizeFieldSpecified
        End Get
        Set
            Me.titleSizeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element is named Type after the property, just like DashboardTag.Type. The two
    ''' properties are separate and share no value.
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
