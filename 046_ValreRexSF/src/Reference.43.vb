' Defines four data classes that XmlSerializer maps to and from elements in the
' urn:sobject.enterprise.soap.sforce.com namespace: an asynchronous job record, a finance plan
' record, and tag and share records that point back to a finance plan. Each class inherits sObject
' and holds only private backing fields behind plain get/set properties, so all of its behaviour
' comes from the serialization attributes. Reference-typed properties are always written, as an
' xsi:nil element when Nothing. Each nullable value property is written only when its paired
' Specified flag is True. A related record appears twice, as an Id string and as a nested object,
' and no setter here keeps the two in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Holds the fields of one job row. XmlType puts every element in the sobject enterprise namespace,
''' Serializable lets runtime formatters copy the private fields including the Specified flags, and
''' DebuggerStepThrough makes the debugger skip these accessors. Element names come straight from
''' the property names because no ElementName is given, so renaming a property renames the element
''' on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AsyncApexJob
    Inherits sObject
    
    ''' <summary>
    ''' Paired with apexClassIdField: one holds the nested ApexClass object, the other only its Id
    ''' string. Both are stored separately, so setting one leaves the other unchanged; the caller
    ''' must fill whichever the exchange needs, and fill both consistently if both are sent.
    ''' </summary>
    Private apexClassField As ApexClass
    
    Private apexClassIdField As String
    
    ''' <summary>
    ''' Nested result set of child rows. As a reference type it needs no Specified flag; Nothing
    ''' still produces an element, marked nil.
    ''' </summary>
    Private asyncApexField As QueryResult
    
    ''' <summary>
    ''' Value fields carry two pieces of state. The Nullable says whether there is a value, and the
    ''' Specified flag below says whether the element is emitted at all. Both must be set for a date
    ''' to reach the XML.
    ''' </summary>
    Private completedDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Boolean fields start False, so a freshly constructed job omits CompletedDate even after a
    ''' value is assigned, unless this flag is also set.
    ''' </summary>
    Private completedDateFieldSpecified As Boolean
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private extendedStatusField As String
    
    ''' <summary>
    ''' Integer counters share the same pattern. Nothing here checks that this count stays at or
    ''' below totalJobItemsField; each is stored exactly as assigned.
    ''' </summary>
    Private jobItemsProcessedField As System.Nullable(Of Integer)
    
    Private jobItemsProcessedFieldSpecified As Boolean
    
    Private jobTypeField As String
    
    Private lastProcessedField As String
    
    ''' <summary>
    ''' Numeric companion to lastProcessedField, with its own Specified flag; the string field
    ''' beside it has none and is always serialized.
    ''' </summary>
    Private lastProcessedOffsetField As System.Nullable(Of Integer)
    
    Private lastProcessedOffsetFieldSpecified As Boolean
    
    Private methodNameField As String
    
    Private numberOfErrorsField As System.Nullable(Of Integer)
    
    Private numberOfErrorsFieldSpecified As Boolean
    
    Private parentJobIdField As String
    
    Private statusField As String
    
    Private totalJobItemsField As System.Nullable(Of Integer)
    
    Private totalJobItemsFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsNullable:=True means a Nothing reference is still written, as an empty element carrying
    ''' xsi:nil="true", instead of being left out. A receiver can therefore tell an explicit nil
    ''' from a missing element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ApexClass() As ApexClass
        Get
            Return Me.apexClassField
        End Get
        Set
            Me.apexClassField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ApexClassId() As String
        Get
            Return Me.apexClassIdField
        End Get
        Set
            Me.apexClassIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' QueryResult is a class, so Nothing here serializes as a nil AsyncApex element rather than
    ''' skipping it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property AsyncApex() As QueryResult
        Get
            Return Me.asyncApexField
        End Get
        Set
            Me.asyncApexField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Without a DataType override, this Date is written as an xs:dateTime, keeping the time of
    ''' day. This differs from the two date-only fields in FinancePlan__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CompletedDate() As System.Nullable(Of Date)
        Get
            Return Me.completedDateField
        End Get
        Set
            Me.completedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer links this flag to CompletedDate by the name pattern
    ''' "&lt;property&gt;Specified". Renaming either side silently breaks the link, and the value is
    ''' then always emitted. XmlIgnore stops the flag from becoming an element of its own.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CompletedDateSpecified() As Boolean
        Get
            Return Me.completedDateFieldSpecified
        End Get
        Set
            Me.completedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested User record; its Id lives separately in CreatedById and is not derived from it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when CreatedDateSpecified is True; with the flag True and the value Nothing,
    ''' the element appears as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When a response is read, the serializer sets this flag True for a CreatedDate element it
    ''' finds. Reading code can test the flag to tell an absent element from a present one.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ExtendedStatus() As String
        Get
            Return Me.extendedStatusField
        End Get
        Set
            Me.extendedStatusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Worked trace: assigning 40 with JobItemsProcessedSpecified left False writes no element at
    ''' all. Setting the flag True writes &lt;JobItemsProcessed&gt;40&lt;/JobItemsProcessed&gt;.
    ''' Setting the flag True with Nothing writes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property JobItemsProcessed() As System.Nullable(Of Integer)
        Get
            Return Me.jobItemsProcessedField
        End Get
        Set
            Me.jobItemsProcessedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Forgetting to set this after assigning JobItemsProcessed is the usual reason an outgoing
    ''' value seems to vanish. No setter here raises the flag automatically.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property JobItemsProcessedSpecified() As Boolean
        Get
            Return Me.jobItemsProcessedFieldSpecified
        End Get
        Set
            Me.jobItemsProcessedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string with no validation; any text, including Nothing, is stored and sent as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property JobType() As String
        Get
            Return Me.jobTypeField
        End Get
        Set
            Me.jobTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastProcessed() As String
        Get
            Return Me.lastProcessedField
        End Get
        Set
            Me.lastProcessedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the Nullable as stored. Calling .Value on it when it holds Nothing throws
    ''' InvalidOperationException, so reading code should test HasValue first.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastProcessedOffset() As System.Nullable(Of Integer)
        Get
            Return Me.lastProcessedOffsetField
        End Get
        Set
            Me.lastProcessedOffsetField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of LastProcessedOffset's own Nothing state; the two can disagree, for example a
    ''' flag of True with a value of Nothing, which emits a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastProcessedOffsetSpecified() As Boolean
        Get
            Return Me.lastProcessedOffsetFieldSpecified
        End Get
        Set
            Me.lastProcessedOffsetFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property MethodName() As String
        Get
            Return Me.methodNameField
        End Get
        Set
            Me.methodNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same guard applies when reading: a missing element leaves this Nothing, and arithmetic on
    ''' .Value would throw.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property NumberOfErrors() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfErrorsField
        End Get
        Set
            Me.numberOfErrorsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for NumberOfErrors to appear in outgoing XML, even when the count is 0. The
    ''' default Integer? Nothing and a real 0 are different states.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfErrorsSpecified() As Boolean
        Get
            Return Me.numberOfErrorsFieldSpecified
        End Get
        Set
            Me.numberOfErrorsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reference-typed Id with no Specified companion, so it is always emitted; Nothing becomes
    ''' &lt;ParentJobId xsi:nil="true"/&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ParentJobId() As String
        Get
            Return Me.parentJobIdField
        End Get
        Set
            Me.parentJobIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-form string; the class keeps no set of allowed status values and compares nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored independently of JobItemsProcessed. Code that computes progress, such as 40 processed
    ''' of 200 total giving 0.2, must handle Nothing in either one and a total of 0 itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property TotalJobItems() As System.Nullable(Of Integer)
        Get
            Return Me.totalJobItemsField
        End Get
        Set
            Me.totalJobItemsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last member of the class; the serializer walks the properties to build the element sequence,
    ''' so keep new members in schema order if the receiver is strict about order.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalJobItemsSpecified() As Boolean
        Get
            Return Me.totalJobItemsFieldSpecified
        End Get
        Set
            Me.totalJobItemsFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Tag row attached to a finance plan. It links to the plan through Item/ItemId and to a
''' TagDefinition through TagDefinition/TagDefinitionId, with the same attributes and nil/Specified
''' rules as the job class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FinancePlan__Tag
    Inherits sObject
    
    ''' <summary>
    ''' Dates here follow the dateTime default. Each value field below keeps a matching Specified
    ''' Boolean.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable(Of Boolean) plus the flag gives four outgoing cases: flag False omits the element;
    ''' flag True writes true, false, or nil for Nothing.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as FinancePlan__c, so a serialized tag can embed the whole plan object; itemIdField
    ''' holds only the plan's Id and is not filled from it.
    ''' </summary>
    Private itemField As FinancePlan__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same object-plus-Id pairing as Item: tagDefinitionField holds the nested record,
    ''' tagDefinitionIdField holds only the Id string.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    ''' <summary>
    ''' Backing field for the [Type] property; the bracketed property name is needed because Type is
    ''' a Visual Basic keyword.
    ''' </summary>
    Private typeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    ''' Reading a tag back, Nothing can mean the element was absent or was nil; IsDeletedSpecified
    ''' separates the two.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Default False, so IsDeleted is omitted from new outgoing tags until this is set.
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
    ''' Nothing here emits a nil Item element; a value emits the plan's own nested elements under
    ''' Item.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Item() As FinancePlan__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting ItemId does not load or clear Item; the two are separate storage.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable date written only when SystemModstampSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serializer-recognised "Specified" companion; XmlIgnore keeps it off the wire.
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
    
    ''' <summary>
    ''' The property shares its name with its type; VB resolves the "As TagDefinition" clause to the
    ''' class, and the element is named TagDefinition.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String Id paired with the TagDefinition object above; no check ties them together.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets only escape the keyword; XmlSerializer uses the plain name, so the element is
    ''' &lt;Type&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' Finance plan row: record metadata, many nested QueryResult child sets, relation pairs for
''' creator, opportunity and owner, and custom "__c" fields for amounts, rates, dates and text.
''' Every numeric amount is a Nullable(Of Double) with a Specified flag, and two fields are
''' serialized as date-only values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FinancePlan__c
    Inherits sObject
    
    ''' <summary>
    ''' All QueryResult fields below hold nested child result sets. None has a Specified flag, so
    ''' each serializes as a nil element whenever it is Nothing.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' User object paired with createdByIdField; the Id is a separate string.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Custom text fields are plain Strings with no length or format checks in this class.
    ''' </summary>
    Private creatorCompany__cField As String
    
    Private creatorFax__cField As String
    
    Private creatorTelephone__cField As String
    
    ''' <summary>
    ''' Creator__c holds an Id string and Creator__r the nested User; the same "__c"/"__r" split is
    ''' used for the opportunity pair below.
    ''' </summary>
    Private creator__cField As String
    
    Private creator__rField As User
    
    ''' <summary>
    ''' Separate from currency__cField further down; the two map to different elements,
    ''' CurrencyIsoCode and currency__c, and neither is copied into the other.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private customerCity__cField As String
    
    Private customerCountry__cField As String
    
    Private customerName__cField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    ''' <summary>
    ''' Nullable(Of Boolean) with its own Specified flag; the Nothing, False and True states all
    ''' differ on the wire.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Another nested child set, untouched by any other member.
    ''' </summary>
    Private lookedUpFromActivitiesField As QueryResult
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Id string of the related Opportunity; opportunity__rField holds the object form.
    ''' </summary>
    Private opportunity__cField As String
    
    Private opportunity__rField As Opportunity
    
    ''' <summary>
    ''' Typed as the Name class, while the Name property below is a String; ownerIdField carries the
    ''' Id separately.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private sharesField As QueryResult
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    ''' <summary>
    ''' Double with a Specified flag; 0 is sent only when the flag is True, otherwise the element is
    ''' omitted.
    ''' </summary>
    Private to_Finance__cField As System.Nullable(Of Double)
    
    Private to_Finance__cFieldSpecified As Boolean
    
    Private topicAssignmentsField As QueryResult
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' The field starts with a lowercase v, but the property is VAT_tax__c and that property name
    ''' becomes the element name.
    ''' </summary>
    Private vAT_tax__cField As System.Nullable(Of Double)
    
    Private vAT_tax__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Lowercase-initial property names such as currency__c are kept exactly, so the element names
    ''' stay case-sensitive matches.
    ''' </summary>
    Private currency__cField As String
    
    Private depreciation_type__cField As String
    
    Private description__cField As String
    
    ''' <summary>
    ''' Each numeric custom field stores its number as given; no range, sign or rounding is enforced
    ''' here.
    ''' </summary>
    Private interest_rate__cField As System.Nullable(Of Double)
    
    Private interest_rate__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a Date, but the property's DataType:="date" serializes only the calendar day.
    ''' </summary>
    Private interest_start_date__cField As System.Nullable(Of Date)
    
    Private interest_start_date__cFieldSpecified As Boolean
    
    Private language__cField As String
    
    ''' <summary>
    ''' Not derived from partial_payment_per_cent__cField or total_sum__cField. With a total of
    ''' 10000 and a per cent of 10, this field stays Nothing until assigned 1000 explicitly.
    ''' </summary>
    Private partial_payment_Euro__cField As System.Nullable(Of Double)
    
    Private partial_payment_Euro__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Independent percentage value with its own Specified flag.
    ''' </summary>
    Private partial_payment_per_cent__cField As System.Nullable(Of Double)
    
    Private partial_payment_per_cent__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text; no list of frequencies is kept here.
    ''' </summary>
    Private payment_frequency__cField As String
    
    ''' <summary>
    ''' Second date-only field, serialized as xs:date like interest_start_date__c.
    ''' </summary>
    Private payment_start__cField As System.Nullable(Of Date)
    
    Private payment_start__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as Double, so nothing stops a fractional count such as 2.5.
    ''' </summary>
    Private periods__cField As System.Nullable(Of Double)
    
    Private periods__cFieldSpecified As Boolean
    
    Private status__cField As String
    
    ''' <summary>
    ''' Its flag defaults False like every Specified field, so a total assigned without the flag is
    ''' not sent.
    ''' </summary>
    Private total_sum__cField As System.Nullable(Of Double)
    
    Private total_sum__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' The first of the nested child sets; Nothing writes a nil element, so these elements always
    ''' appear in outgoing XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    ''' <summary>
    ''' CreatedBy and CreatedById are set and read independently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Emitted as dateTime only when CreatedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set by the serializer when the element is read, and by the caller before sending.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatorCompany__c() As String
        Get
            Return Me.creatorCompany__cField
        End Get
        Set
            Me.creatorCompany__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatorFax__c() As String
        Get
            Return Me.creatorFax__cField
        End Get
        Set
            Me.creatorFax__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CreatorTelephone__c() As String
        Get
            Return Me.creatorTelephone__cField
        End Get
        Set
            Me.creatorTelephone__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id half of the creator relation; assigning it leaves Creator__r unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Creator__c() As String
        Get
            Return Me.creator__cField
        End Get
        Set
            Me.creator__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Object half of the creator relation, a nested User element named Creator__r.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Creator__r() As User
        Get
            Return Me.creator__rField
        End Get
        Set
            Me.creator__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unrelated to currency__c; both can be sent with different contents.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CustomerCity__c() As String
        Get
            Return Me.customerCity__cField
        End Get
        Set
            Me.customerCity__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CustomerCountry__c() As String
        Get
            Return Me.customerCountry__cField
        End Get
        Set
            Me.customerCountry__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property CustomerName__c() As String
        Get
            Return Me.customerName__cField
        End Get
        Set
            Me.customerName__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property DuplicateRecordItems() As QueryResult
        Get
            Return Me.duplicateRecordItemsField
        End Get
        Set
            Me.duplicateRecordItemsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag rules as on the other records: IsDeletedSpecified must be True for this to appear.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A dateTime value emitted only when LastModifiedDateSpecified is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String Name, distinct from the Owner property's Name type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Opportunity Id string, kept separate from Opportunity__r.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Opportunity__c() As String
        Get
            Return Me.opportunity__cField
        End Get
        Set
            Me.opportunity__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested Opportunity object; Nothing yields a nil Opportunity__r element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Opportunity__r() As Opportunity
        Get
            Return Me.opportunity__rField
        End Get
        Set
            Me.opportunity__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Owner is read and written as a Name object; OwnerId holds the Id string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Shares() As QueryResult
        Get
            Return Me.sharesField
        End Get
        Set
            Me.sharesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set
            Me.taskRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Double paired with To_Finance__cSpecified; assigning 0 still needs the flag to be
    ''' sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property To_Finance__c() As System.Nullable(Of Double)
        Get
            Return Me.to_Finance__cField
        End Get
        Set
            Me.to_Finance__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML; the serializer reads it by its name suffix.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property To_Finance__cSpecified() As Boolean
        Get
            Return Me.to_Finance__cFieldSpecified
        End Get
        Set
            Me.to_Finance__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Single nested UserRecordAccess object, not a QueryResult set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Element name is VAT_tax__c, matching this property name exactly, including case.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property VAT_tax__c() As System.Nullable(Of Double)
        Get
            Return Me.vAT_tax__cField
        End Get
        Set
            Me.vAT_tax__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Without this flag set, a VAT value never reaches outgoing XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VAT_tax__cSpecified() As Boolean
        Get
            Return Me.vAT_tax__cFieldSpecified
        End Get
        Set
            Me.vAT_tax__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Lowercase property name kept as the element name currency__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property currency__c() As String
        Get
            Return Me.currency__cField
        End Get
        Set
            Me.currency__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property depreciation_type__c() As String
        Get
            Return Me.depreciation_type__cField
        End Get
        Set
            Me.depreciation_type__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property description__c() As String
        Get
            Return Me.description__cField
        End Get
        Set
            Me.description__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Double rate, emitted only with interest_rate__cSpecified True; the class does no percentage
    ''' conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property interest_rate__c() As System.Nullable(Of Double)
        Get
            Return Me.interest_rate__cField
        End Get
        Set
            Me.interest_rate__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property interest_rate__cSpecified() As Boolean
        Get
            Return Me.interest_rate__cFieldSpecified
        End Get
        Set
            Me.interest_rate__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType:="date" writes xs:date, so any time of day in the stored Date is dropped on output,
    ''' and an incoming date-only value reads back with a midnight time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True)>  _
    Public Property interest_start_date__c() As System.Nullable(Of Date)
        Get
            Return Me.interest_start_date__cField
        End Get
        Set
            Me.interest_start_date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True, or the date-only element above is omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property interest_start_date__cSpecified() As Boolean
        Get
            Return Me.interest_start_date__cFieldSpecified
        End Get
        Set
            Me.interest_start_date__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property language__c() As String
        Get
            Return Me.language__cField
        End Get
        Set
            Me.language__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored independently of the per-cent and total fields; set its Specified flag to send it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property partial_payment_Euro__c() As System.Nullable(Of Double)
        Get
            Return Me.partial_payment_Euro__cField
        End Get
        Set
            Me.partial_payment_Euro__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property partial_payment_Euro__cSpecified() As Boolean
        Get
            Return Me.partial_payment_Euro__cFieldSpecified
        End Get
        Set
            Me.partial_payment_Euro__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another independent Double; no cross-check with partial_payment_Euro__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property partial_payment_per_cent__c() As System.Nullable(Of Double)
        Get
            Return Me.partial_payment_per_cent__cField
        End Get
        Set
            Me.partial_payment_per_cent__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Paired flag for the per-cent value; default False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property partial_payment_per_cent__cSpecified() As Boolean
        Get
            Return Me.partial_payment_per_cent__cFieldSpecified
        End Get
        Set
            Me.partial_payment_per_cent__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string element with no Specified flag, so it is always written, as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property payment_frequency__c() As String
        Get
            Return Me.payment_frequency__cField
        End Get
        Set
            Me.payment_frequency__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only like interest_start_date__c, so time information is lost when sending.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True)>  _
    Public Property payment_start__c() As System.Nullable(Of Date)
        Get
            Return Me.payment_start__cField
        End Get
        Set
            Me.payment_start__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for payment_start__c; a value without it is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property payment_start__cSpecified() As Boolean
        Get
            Return Me.payment_start__cFieldSpecified
        End Get
        Set
            Me.payment_start__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Double period count; fractional values pass through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property periods__c() As System.Nullable(Of Double)
        Get
            Return Me.periods__cField
        End Get
        Set
            Me.periods__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flag for periods__c; reading code can test it to see whether the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property periods__cSpecified() As Boolean
        Get
            Return Me.periods__cFieldSpecified
        End Get
        Set
            Me.periods__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-form status string; no allowed values are checked here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property status__c() As String
        Get
            Return Me.status__cField
        End Get
        Set
            Me.status__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Total amount as a Double; nothing here derives it from the partial payments or periods.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property total_sum__c() As System.Nullable(Of Double)
        Get
            Return Me.total_sum__cField
        End Get
        Set
            Me.total_sum__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last flag of the class; total_sum__c is omitted when this is False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property total_sum__cSpecified() As Boolean
        Get
            Return Me.total_sum__cFieldSpecified
        End Get
        Set
            Me.total_sum__cFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Sharing row for a finance plan: it links the plan, through Parent/ParentId, to a user or group,
''' through UserOrGroup/UserOrGroupId, with an access level and a row cause.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FinancePlan__Share
    Inherits sObject
    
    ''' <summary>
    ''' Access level as a plain string; no allowed set is enforced.
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' Nullable(Of Boolean) plus its Specified flag, as on the other records.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' LastModifiedBy object, with its Id stored separately in lastModifiedByIdField.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Parent is the FinancePlan__c being shared; parentIdField carries only its Id.
    ''' </summary>
    Private parentField As FinancePlan__c
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Free-form reason string, always serialized because it has no Specified flag.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as the Name class, like Owner on the plan; userOrGroupIdField holds the Id.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    ''' <summary>
    ''' Nothing is written as a nil AccessLevel element rather than being left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Send this only with IsDeletedSpecified True; otherwise the element is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore'd companion of IsDeleted, recognised by its name suffix.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' dateTime value gated by LastModifiedDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults False on a new share object.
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
    
    ''' <summary>
    ''' Nested plan object; setting it does not change ParentId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property Parent() As FinancePlan__c
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id of the shared plan, sent even when Nothing, as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested Name object for the grantee.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id of the grantee, stored apart from UserOrGroup and not synced with it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class
