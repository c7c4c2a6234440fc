' Holds one installed_product__c record for System.Xml.Serialization to read and write under the
' sObject namespace set on the class, and adds nothing beyond storing values. Each public property
' gets and sets exactly one private field. Data therefore enters through setters or deserialized
' XML and leaves through getters or serialization. Every Nullable field has a Boolean XxxSpecified
' partner that the serializer finds by name, checks before writing the element, and sets True when
' it reads one. Lookups appear as an id string (__c) beside a related object (__r), and nothing
' keeps the two in step. Option Strict and Explicit make narrowing conversions, late binding and
' undeclared variables compile errors.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' No TypeName is given, so the XML type name is the class name itself in the namespace set here,
''' and renaming the class changes the type name seen in serialized XML. Serializable lets runtime
''' formatters serialize the private fields, which is a separate path from XML serialization, where
''' only public properties take part. DebuggerStepThrough makes the debugger step over these
''' accessors rather than into them. DesignerCategory code keeps design surfaces from trying to open
''' the class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class installed_product__c
    Inherits sObject
    
    ''' <summary>
    ''' Holds the account lookup as an id string, while account__rField holds the related Account
    ''' object. The setters of Account__c and Account__r each touch only their own field. A caller
    ''' that replaces one must set or clear the other itself if both are to be sent consistently.
    ''' </summary>
    Private account__cField As String
    
    ''' <summary>
    ''' Starts as Nothing, like every reference field here. Because its property sets IsNullable, an
    ''' Account__r left Nothing is still written, as an empty element marked xsi:nil, rather than
    ''' left out of the output.
    ''' </summary>
    Private account__rField As Account
    
    ''' <summary>
    ''' One of many child relations kept as a QueryResult. This class only stores whatever reference
    ''' it is given or the serializer builds, and never fills, pages through or inspects it.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    ''' <summary>
    ''' Plain text with no length or format check. Whatever string is assigned becomes the element's
    ''' content, and the serializer escapes XML-special characters such as &lt; and &amp; on the way
    ''' out.
    ''' </summary>
    Private alfrescoSearch__cField As String
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private changeinfo__cField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private competitor__cField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private contract__cField As String
    
    ''' <summary>
    ''' Follows the same id-plus-object split as the account lookup. Contract__c and Contract__r can
    ''' name different records, and both would be sent as they stand.
    ''' </summary>
    Private contract__rField As Contract
    
    Private country_Account__cField As String
    
    Private createdByField As User
    
    ''' <summary>
    ''' Stored apart from createdByField. Filling CreatedBy with a User object does not derive this
    ''' id, so code reading CreatedById after deserialization sees only what the XML carried.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable, so a record read from XML that lacks the element keeps Nothing here instead of the
    ''' Date default, because the serializer leaves untouched any field whose element is absent.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts False, so a freshly built instance writes no CreatedDate element even when
    ''' createdDateField holds a value. Deserializing XML that contains the element sets it True, so
    ''' a read-modify-write cycle sends the value back unless the caller clears this flag.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Any string is accepted, with no check against a list of currency codes. Price__c is a bare
    ''' Double and carries no currency of its own, so this string is the only currency information
    ''' in the record.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private description__cField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Its property is marked DataType date, so only the calendar day survives serialization. For
    ''' example, a value at 14:30 is written as its day alone and reads back with time 00:00.
    ''' </summary>
    Private installDate__cField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Must be set True alongside installDate__cField for the day to be sent. With the field
    ''' Nothing and this flag True, an empty nil-marked element goes out instead.
    ''' </summary>
    Private installDate__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three states, True, False or Nothing. Nothing matters only when IsDeletedSpecified is True,
    ''' in which case a nil element is written rather than a boolean.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Maps to an element spelled exactly like its property, Kundenvorg_nge__r, because no
    ''' ElementName is given. Changing that spelling makes incoming elements under the old name go
    ''' unread, since the serializer skips elements it does not recognise.
    ''' </summary>
    Private kundenvorg_nge__rField As QueryResult
    
    ''' <summary>
    ''' Date-only through its property's DataType, like InstallDate__c. LastModifiedDate and the
    ''' other audit stamps, by contrast, keep the time of day.
    ''' </summary>
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastActivityDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Written as xs:dateTime. A Date whose Kind is Utc gets a trailing Z, a Local one gets its
    ''' offset, and one of unspecified Kind gets no zone at all, so the Kind a caller sets decides
    ''' how the instant is read back elsewhere.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Another child relation stored only as a reference. It starts Nothing, so unless the XML
    ''' carries it, it is written back out as a nil element.
    ''' </summary>
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Whether this value is sent is decided by galvatra3D__cFieldSpecified, not by whether the
    ''' field holds a value.
    ''' </summary>
    Private galvatra3D__cField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Worked cases: with galvatra3D__cField = 2.5 and this flag False, no element is written at
    ''' all. With the field Nothing and this flag True, an empty element carrying xsi:nil is
    ''' written, because IsNullable is set on the property.
    ''' </summary>
    Private galvatra3D__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written as lower-case true or false. On reading, the XML boolean forms 1 and 0 are also
    ''' accepted and land here as True and False.
    ''' </summary>
    Private galvatraAcm__cField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Paired with galvatraAcm__cField purely by the name GalvatraAcm__cSpecified on its property.
    ''' The serializer matches these pairs by exact name, not by position.
    ''' </summary>
    Private galvatraAcm__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Strings here have no Specified partner, so whether the element appears depends only on
    ''' IsNullable. Nothing yields a nil-marked element, never an absent one.
    ''' </summary>
    Private galvatraApplication1__cField As String
    
    ''' <summary>
    ''' Unrelated in code to galvatraBrookhuis__cField despite the shared stem. Each has its own
    ''' flag and is written or skipped on its own.
    ''' </summary>
    Private galvatraBrookhuis2__cField As System.Nullable(Of Boolean)
    
    Private galvatraBrookhuis2__cFieldSpecified As Boolean
    
    Private galvatraBrookhuis__cField As System.Nullable(Of Boolean)
    
    Private galvatraBrookhuis__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Doubles are written in invariant form, so 1234.5 goes out as 1234.5 under any thread
    ''' culture. NaN and the infinities are written as NaN, INF and -INF and read back the same way.
    ''' </summary>
    Private galvatraClc__cField As System.Nullable(Of Double)
    
    Private galvatraClc__cFieldSpecified As Boolean
    
    Private galvatraColormatch__cField As System.Nullable(Of Boolean)
    
    Private galvatraColormatch__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Separate from description__cField. The two description strings are never copied into each
    ''' other here, so each must be set on its own.
    ''' </summary>
    Private galvatraDescription__cField As String
    
    Private galvatraDot__cField As System.Nullable(Of Double)
    
    Private galvatraDot__cFieldSpecified As Boolean
    
    Private galvatraFes__cField As System.Nullable(Of Boolean)
    
    Private galvatraFes__cFieldSpecified As Boolean
    
    Private galvatraIvp__cField As System.Nullable(Of Double)
    
    Private galvatraIvp__cFieldSpecified As Boolean
    
    Private galvatraLsc__cField As System.Nullable(Of Double)
    
    Private galvatraLsc__cFieldSpecified As Boolean
    
    Private galvatraMaxThickInch__cField As System.Nullable(Of Double)
    
    Private galvatraMaxThickInch__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' No range is enforced on any of the size fields. A zero or negative thickness is stored and
    ''' sent exactly as assigned.
    ''' </summary>
    Private galvatraMaxThick__cField As System.Nullable(Of Double)
    
    Private galvatraMaxThick__cFieldSpecified As Boolean
    
    Private galvatraMaxWidthInch__cField As System.Nullable(Of Double)
    
    Private galvatraMaxWidthInch__cFieldSpecified As Boolean
    
    Private galvatraMaxWidth__cField As System.Nullable(Of Double)
    
    Private galvatraMaxWidth__cFieldSpecified As Boolean
    
    Private galvatraMinThickInch__cField As System.Nullable(Of Double)
    
    Private galvatraMinThickInch__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing keeps a minimum at or below its maximum. For example, GalvatraMinThick__c of 5 with
    ''' GalvatraMaxThick__c of 3 is stored and written unchanged.
    ''' </summary>
    Private galvatraMinThick__cField As System.Nullable(Of Double)
    
    Private galvatraMinThick__cFieldSpecified As Boolean
    
    Private galvatraMinWidthInch__cField As System.Nullable(Of Double)
    
    Private galvatraMinWidthInch__cFieldSpecified As Boolean
    
    Private galvatraMinWidth__cField As System.Nullable(Of Double)
    
    Private galvatraMinWidth__cFieldSpecified As Boolean
    
    Private galvatraPrinter__cField As System.Nullable(Of Boolean)
    
    Private galvatraPrinter__cFieldSpecified As Boolean
    
    Private galvatraRough__cField As System.Nullable(Of Boolean)
    
    Private galvatraRough__cFieldSpecified As Boolean
    
    Private galvatraRw__cField As System.Nullable(Of Boolean)
    
    Private galvatraRw__cFieldSpecified As Boolean
    
    Private galvatraSandwich__cField As System.Nullable(Of Boolean)
    
    Private galvatraSandwich__cFieldSpecified As Boolean
    
    Private galvatraScatter__cField As System.Nullable(Of Double)
    
    Private galvatraScatter__cFieldSpecified As Boolean
    
    Private galvatraShapeScan__cField As System.Nullable(Of Boolean)
    
    Private galvatraShapeScan__cFieldSpecified As Boolean
    
    Private galvatraSkip__cField As System.Nullable(Of Double)
    
    Private galvatraSkip__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text. Unlike the numeric and boolean galvatra fields around it, it has no Specified
    ''' flag, so it is always written, as nil when Nothing.
    ''' </summary>
    Private galvatraSpecies__cField As String
    
    ''' <summary>
    ''' A bare Double with no unit recorded anywhere in the class, and no range check. Its flag
    ''' below decides whether it is sent.
    ''' </summary>
    Private galvatraSpeed__cField As System.Nullable(Of Double)
    
    Private galvatraSpeed__cFieldSpecified As Boolean
    
    Private galvatraStopAndGo__cField As System.Nullable(Of Boolean)
    
    Private galvatraStopAndGo__cFieldSpecified As Boolean
    
    Private galvatraStrengthGrading__cField As System.Nullable(Of Boolean)
    
    Private galvatraStrengthGrading__cFieldSpecified As Boolean
    
    Private galvatraXray__cField As System.Nullable(Of Boolean)
    
    Private galvatraXray__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Backs the Name property, written as an element called Name. It is independent of Owner,
    ''' whose type also happens to be called Name.
    ''' </summary>
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private onlineContract__cField As String
    
    Private openActivitiesField As QueryResult
    
    Private opportunities__rField As QueryResult
    
    Private opportunity__cField As String
    
    Private opportunity__rField As Opportunity
    
    ''' <summary>
    ''' Typed as Name and stored apart from ownerIdField. Setting an owner object here does not
    ''' update OwnerId, and setting OwnerId does not touch this field.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    ''' <summary>
    ''' A Double, so amounts are binary floating point. Summing 0.1 and 0.2 in this type gives
    ''' 0.30000000000000004, not 0.3, which matters to any caller doing arithmetic on prices.
    ''' </summary>
    Private price__cField As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Setting Price__c to 12.5 without setting this True sends no price at all. The serializer
    ''' finds this flag through the exact name Price__cSpecified, so renaming Price__c alone breaks
    ''' the pairing, and the element is then always written.
    ''' </summary>
    Private price__cFieldSpecified As Boolean
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Separate from product_number__cField and from the Product2 object in product__rField. None
    ''' of these is derived from another here.
    ''' </summary>
    Private productCode__cField As String
    
    Private product_Category__cField As String
    
    Private product_Unit__cField As String
    
    Private product__cField As String
    
    ''' <summary>
    ''' The related Product2 object, kept apart from the product__cField id string. When written, it
    ''' is nested in full inside this record's element.
    ''' </summary>
    Private product__rField As Product2
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private recordTypeField As RecordType
    
    ''' <summary>
    ''' The id half of the record-type lookup. Like the other id strings, it is not checked against
    ''' recordTypeField.
    ''' </summary>
    Private recordTypeIdField As String
    
    ''' <summary>
    ''' Held as free text. The element name comes from the property SAP_EQUNR__c, with its leading
    ''' capital, not from this field's name.
    ''' </summary>
    Private sAP_EQUNR__cField As String
    
    Private sAP_ZZPRODH__cField As String
    
    Private sAP_productgroup_image__cField As String
    
    Private sharesField As QueryResult
    
    ''' <summary>
    ''' Time-stamped in full like LastModifiedDate, and likewise sent only when its Specified flag
    ''' is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private teamViewerID__cField As String
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Holds a UserRecordAccess object as received. Nothing in this class reads or acts on it.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    Private wOOD_number__cField As String
    
    ''' <summary>
    ''' Opens the date-only group at the end of the class: acceptance, cancel, delivery, invoice,
    ''' order confirmation and sale. Each pairs a Nullable Date with its own Specified flag, and
    ''' none is ordered against another, so a cancel date before a delivery date is kept as given.
    ''' </summary>
    Private acceptance_date__cField As System.Nullable(Of Date)
    
    Private acceptance_date__cFieldSpecified As Boolean
    
    Private cancel_date__cField As System.Nullable(Of Date)
    
    Private cancel_date__cFieldSpecified As Boolean
    
    Private delivery_date__cField As System.Nullable(Of Date)
    
    Private delivery_date__cFieldSpecified As Boolean
    
    Private extern_Id__cField As String
    
    ''' <summary>
    ''' Plain text, with no list of allowed values checked here. Any string assigned is written as
    ''' is.
    ''' </summary>
    Private installation_attribute__cField As String
    
    ''' <summary>
    ''' Child histories of this record, wrapped in a QueryResult rather than a typed list. Reaching
    ''' individual entries goes through that type.
    ''' </summary>
    Private installed_product_histories__rField As QueryResult
    
    Private installed_products__rField As QueryResult
    
    Private installedproduct_state__cField As String
    
    Private installiertes_Produkt_Gew_hrleistungen__rField As QueryResult
    
    Private invoice_date__cField As System.Nullable(Of Date)
    
    Private invoice_date__cFieldSpecified As Boolean
    
    Private main_installed_product__cField As String
    
    ''' <summary>
    ''' Lets a record nest another installed_product__c, which can nest another in turn. If the
    ''' chain loops back to an object already being written, the serializer throws an
    ''' InvalidOperationException rather than writing it.
    ''' </summary>
    Private main_installed_product__rField As installed_product__c
    
    ''' <summary>
    ''' A third, textual form of the main-record link, beside the id in
    ''' main_installed_product__cField and the object above. The class keeps all three independent.
    ''' </summary>
    Private main_installed_product_number__cField As String
    
    Private model_range__cField As String
    
    Private order_confirmation_date__cField As System.Nullable(Of Date)
    
    Private order_confirmation_date__cFieldSpecified As Boolean
    
    Private order_number__cField As String
    
    Private producer__cField As String
    
    ''' <summary>
    ''' Typed Subsidiary__c and stored apart from producer__cField. As with the other lookups,
    ''' setting one leaves the other as it was.
    ''' </summary>
    Private producer__rField As Subsidiary__c
    
    Private product_group2__cField As String
    
    Private product_group__cField As String
    
    Private product_number__cField As String
    
    Private project_manager__cField As String
    
    ''' <summary>
    ''' A User object for the project manager, held apart from the project_manager__cField id.
    ''' </summary>
    Private project_manager__rField As User
    
    Private sale_date__cField As System.Nullable(Of Date)
    
    Private sale_date__cFieldSpecified As Boolean
    
    Private serial_number__cField As String
    
    ''' <summary>
    ''' One of three status-like strings, alongside status__cField and
    ''' installedproduct_state__cField. They are stored independently with no shared vocabulary
    ''' enforced.
    ''' </summary>
    Private state_handling__cField As String
    
    Private status__cField As String
    
    ''' <summary>
    ''' Kept as a String, so no numeric or range check applies. Text that is not a year is stored
    ''' and sent as written.
    ''' </summary>
    Private year_of_manufacture__cField As String
    
    ''' <summary>
    ''' IsNullable True, set on every element property in the class, means a Nothing value is
    ''' written as an element carrying xsi:nil instead of being omitted. Such an element reads back
    ''' as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account__c() As String
        Get
            ' Returns the stored value as is. No default is substituted when it is Nothing.
            Return Me.account__cField
        End Get
        Set
            ' Stores the value without trimming or validation, and assigning Nothing is allowed.
            Me.account__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized in place as a nested element with all of Account's own properties, not as a
    ''' reference to a shared object. Two records pointing at the same Account instance each get a
    ''' full copy, and they read back as two distinct objects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account__r() As Account
        Get
            Return Me.account__rField
        End Get
        Set
            Me.account__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A read of XML that lacks this element leaves the property Nothing. Code iterating child
    ''' records must therefore expect Nothing as well as an empty result.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityHistories() As QueryResult
        Get
            Return Me.activityHistoriesField
        End Get
        Set
            Me.activityHistoriesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AlfrescoSearch__c() As String
        Get
            Return Me.alfrescoSearch__cField
        End Get
        Set
            Me.alfrescoSearch__cField = value
        End Set
    End Property
    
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
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Changeinfo__c() As String
        Get
            Return Me.changeinfo__cField
        End Get
        Set
            Me.changeinfo__cField = value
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
    Public Property Competitor__c() As String
        Get
            Return Me.competitor__cField
        End Get
        Set
            Me.competitor__cField = value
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
    Public Property Contract__c() As String
        Get
            Return Me.contract__cField
        End Get
        Set
            Me.contract__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contract__r() As Contract
        Get
            Return Me.contract__rField
        End Get
        Set
            Me.contract__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country_Account__c() As String
        Get
            Return Me.country_Account__cField
        End Get
        Set
            Me.country_Account__cField = value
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
    ''' Has no DataType setting, so unlike InstallDate__c it is written with its time of day.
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
    ''' XmlIgnore keeps the flag itself from becoming an element. The serializer still uses it
    ''' through its name match with CreatedDate.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description__c() As String
        Get
            Return Me.description__cField
        End Get
        Set
            Me.description__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DuplicateRecordItems() As QueryResult
        Get
            Return Me.duplicateRecordItemsField
        End Get
        Set
            Me.duplicateRecordItemsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Events() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set
            Me.eventsField = value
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
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType date drops the time part when writing and expects a plain date when reading, so a
    ''' date-and-time string in this element makes deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property InstallDate__c() As System.Nullable(Of Date)
        Get
            Return Me.installDate__cField
        End Get
        Set
            Me.installDate__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both directions matter: the serializer reads this before writing InstallDate__c and sets it
    ''' True after reading one. Clearing it is the way to keep a loaded value from being sent back.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InstallDate__cSpecified() As Boolean
        Get
            Return Me.installDate__cFieldSpecified
        End Get
        Set
            Me.installDate__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The boolean value and the flag are independent. Setting IsDeleted to False without setting
    ''' IsDeletedSpecified sends nothing, so the element's absence cannot be read as False.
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
    Public Property Kundenvorg_nge__r() As QueryResult
        Get
            Return Me.kundenvorg_nge__rField
        End Get
        Set
            Me.kundenvorg_nge__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only on the wire. The same DataType rule as InstallDate__c applies, so any time of day
    ''' set here is dropped on writing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property LastActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.lastActivityDateField
        End Get
        Set
            Me.lastActivityDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastActivityDateSpecified() As Boolean
        Get
            Return Me.lastActivityDateFieldSpecified
        End Get
        Set
            Me.lastActivityDateFieldSpecified = value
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
    ''' No DataType is set, so the full time is written. Its Kind decides whether a zone is written
    ''' with it.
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
    ''' Time-stamped in full and gated by LastReferencedDateSpecified, like the other audit dates.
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
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Galvatra3D__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatra3D__cField
        End Get
        Set
            Me.galvatra3D__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The setter only records the flag. It does not check that Galvatra3D__c holds a value, so the
    ''' value and the flag can disagree freely until serialization reads both.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Galvatra3D__cSpecified() As Boolean
        Get
            Return Me.galvatra3D__cFieldSpecified
        End Get
        Set
            Me.galvatra3D__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraAcm__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraAcm__cField
        End Get
        Set
            Me.galvatraAcm__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraAcm__cSpecified() As Boolean
        Get
            Return Me.galvatraAcm__cFieldSpecified
        End Get
        Set
            Me.galvatraAcm__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A string property, so it has no Specified partner and is written whenever the record is, as
    ''' nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraApplication1__c() As String
        Get
            Return Me.galvatraApplication1__cField
        End Get
        Set
            Me.galvatraApplication1__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Brookhuis2 has its own flag property. Changing GalvatraBrookhuis__c or its flag leaves this
    ''' one untouched.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraBrookhuis2__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraBrookhuis2__cField
        End Get
        Set
            Me.galvatraBrookhuis2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraBrookhuis2__cSpecified() As Boolean
        Get
            Return Me.galvatraBrookhuis2__cFieldSpecified
        End Get
        Set
            Me.galvatraBrookhuis2__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraBrookhuis__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraBrookhuis__cField
        End Get
        Set
            Me.galvatraBrookhuis__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraBrookhuis__cSpecified() As Boolean
        Get
            Return Me.galvatraBrookhuis__cFieldSpecified
        End Get
        Set
            Me.galvatraBrookhuis__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraClc__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraClc__cField
        End Get
        Set
            Me.galvatraClc__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraClc__cSpecified() As Boolean
        Get
            Return Me.galvatraClc__cFieldSpecified
        End Get
        Set
            Me.galvatraClc__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraColormatch__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraColormatch__cField
        End Get
        Set
            Me.galvatraColormatch__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraColormatch__cSpecified() As Boolean
        Get
            Return Me.galvatraColormatch__cFieldSpecified
        End Get
        Set
            Me.galvatraColormatch__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text, distinct from Description__c. Both are sent if both are set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraDescription__c() As String
        Get
            Return Me.galvatraDescription__cField
        End Get
        Set
            Me.galvatraDescription__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraDot__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraDot__cField
        End Get
        Set
            Me.galvatraDot__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraDot__cSpecified() As Boolean
        Get
            Return Me.galvatraDot__cFieldSpecified
        End Get
        Set
            Me.galvatraDot__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraFes__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraFes__cField
        End Get
        Set
            Me.galvatraFes__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraFes__cSpecified() As Boolean
        Get
            Return Me.galvatraFes__cFieldSpecified
        End Get
        Set
            Me.galvatraFes__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraIvp__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraIvp__cField
        End Get
        Set
            Me.galvatraIvp__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraIvp__cSpecified() As Boolean
        Get
            Return Me.galvatraIvp__cFieldSpecified
        End Get
        Set
            Me.galvatraIvp__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraLsc__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraLsc__cField
        End Get
        Set
            Me.galvatraLsc__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraLsc__cSpecified() As Boolean
        Get
            Return Me.galvatraLsc__cFieldSpecified
        End Get
        Set
            Me.galvatraLsc__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The inch value and GalvatraMaxThick__c are stored independently, and nothing converts
    ''' between them. Updating only one of them leaves the pair disagreeing, and both are sent
    ''' as they stand.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMaxThickInch__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMaxThickInch__cField
        End Get
        Set
            Me.galvatraMaxThickInch__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMaxThickInch__cSpecified() As Boolean
        Get
            Return Me.galvatraMaxThickInch__cFieldSpecified
        End Get
        Set
            Me.galvatraMaxThickInch__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Accepts any Double, NaN included. A NaN here is written as NaN and read back as NaN.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMaxThick__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMaxThick__cField
        End Get
        Set
            Me.galvatraMaxThick__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMaxThick__cSpecified() As Boolean
        Get
            Return Me.galvatraMaxThick__cFieldSpecified
        End Get
        Set
            Me.galvatraMaxThick__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the thickness pair, the inch width is stored apart from GalvatraMaxWidth__c, and
    ''' nothing converts between them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMaxWidthInch__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMaxWidthInch__cField
        End Get
        Set
            Me.galvatraMaxWidthInch__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMaxWidthInch__cSpecified() As Boolean
        Get
            Return Me.galvatraMaxWidthInch__cFieldSpecified
        End Get
        Set
            Me.galvatraMaxWidthInch__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' GalvatraMaxWidth__c is independent of GalvatraMaxWidthInch__c, and updating one leaves the
    ''' other as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMaxWidth__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMaxWidth__cField
        End Get
        Set
            Me.galvatraMaxWidth__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMaxWidth__cSpecified() As Boolean
        Get
            Return Me.galvatraMaxWidth__cFieldSpecified
        End Get
        Set
            Me.galvatraMaxWidth__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sent only when GalvatraMinThickInch__cSpecified is True, regardless of whether the metric
    ''' minimum beside it is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMinThickInch__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMinThickInch__cField
        End Get
        Set
            Me.galvatraMinThickInch__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMinThickInch__cSpecified() As Boolean
        Get
            Return Me.galvatraMinThickInch__cFieldSpecified
        End Get
        Set
            Me.galvatraMinThickInch__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' GalvatraMinThick__c is independent of GalvatraMinThickInch__c, and updating one leaves the
    ''' other as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMinThick__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMinThick__cField
        End Get
        Set
            Me.galvatraMinThick__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMinThick__cSpecified() As Boolean
        Get
            Return Me.galvatraMinThick__cFieldSpecified
        End Get
        Set
            Me.galvatraMinThick__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The inch width is stored apart from GalvatraMinWidth__c, and nothing converts between
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMinWidthInch__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMinWidthInch__cField
        End Get
        Set
            Me.galvatraMinWidthInch__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMinWidthInch__cSpecified() As Boolean
        Get
            Return Me.galvatraMinWidthInch__cFieldSpecified
        End Get
        Set
            Me.galvatraMinWidthInch__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like its maximum counterpart, it has no lower bound and no comparison with
    ''' GalvatraMaxWidth__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraMinWidth__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraMinWidth__cField
        End Get
        Set
            Me.galvatraMinWidth__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraMinWidth__cSpecified() As Boolean
        Get
            Return Me.galvatraMinWidth__cFieldSpecified
        End Get
        Set
            Me.galvatraMinWidth__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each boolean galvatra property from here down needs its own Specified flag set True to be
    ''' sent. Setting one flag never sets another.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraPrinter__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraPrinter__cField
        End Get
        Set
            Me.galvatraPrinter__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraPrinter__cSpecified() As Boolean
        Get
            Return Me.galvatraPrinter__cFieldSpecified
        End Get
        Set
            Me.galvatraPrinter__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraRough__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraRough__cField
        End Get
        Set
            Me.galvatraRough__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraRough__cSpecified() As Boolean
        Get
            Return Me.galvatraRough__cFieldSpecified
        End Get
        Set
            Me.galvatraRough__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraRw__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraRw__cField
        End Get
        Set
            Me.galvatraRw__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraRw__cSpecified() As Boolean
        Get
            Return Me.galvatraRw__cFieldSpecified
        End Get
        Set
            Me.galvatraRw__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraSandwich__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraSandwich__cField
        End Get
        Set
            Me.galvatraSandwich__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraSandwich__cSpecified() As Boolean
        Get
            Return Me.galvatraSandwich__cFieldSpecified
        End Get
        Set
            Me.galvatraSandwich__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Double sent only when its flag is True, with no range or unit enforced here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraScatter__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraScatter__cField
        End Get
        Set
            Me.galvatraScatter__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraScatter__cSpecified() As Boolean
        Get
            Return Me.galvatraScatter__cFieldSpecified
        End Get
        Set
            Me.galvatraScatter__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraShapeScan__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraShapeScan__cField
        End Get
        Set
            Me.galvatraShapeScan__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraShapeScan__cSpecified() As Boolean
        Get
            Return Me.galvatraShapeScan__cFieldSpecified
        End Get
        Set
            Me.galvatraShapeScan__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraSkip__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraSkip__cField
        End Get
        Set
            Me.galvatraSkip__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraSkip__cSpecified() As Boolean
        Get
            Return Me.galvatraSkip__cFieldSpecified
        End Get
        Set
            Me.galvatraSkip__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text with no fixed list of values checked here. It is always written, as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraSpecies__c() As String
        Get
            Return Me.galvatraSpecies__cField
        End Get
        Set
            Me.galvatraSpecies__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraSpeed__c() As System.Nullable(Of Double)
        Get
            Return Me.galvatraSpeed__cField
        End Get
        Set
            Me.galvatraSpeed__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraSpeed__cSpecified() As Boolean
        Get
            Return Me.galvatraSpeed__cFieldSpecified
        End Get
        Set
            Me.galvatraSpeed__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraStopAndGo__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraStopAndGo__cField
        End Get
        Set
            Me.galvatraStopAndGo__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraStopAndGo__cSpecified() As Boolean
        Get
            Return Me.galvatraStopAndGo__cFieldSpecified
        End Get
        Set
            Me.galvatraStopAndGo__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraStrengthGrading__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraStrengthGrading__cField
        End Get
        Set
            Me.galvatraStrengthGrading__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraStrengthGrading__cSpecified() As Boolean
        Get
            Return Me.galvatraStrengthGrading__cFieldSpecified
        End Get
        Set
            Me.galvatraStrengthGrading__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GalvatraXray__c() As System.Nullable(Of Boolean)
        Get
            Return Me.galvatraXray__cField
        End Get
        Set
            Me.galvatraXray__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GalvatraXray__cSpecified() As Boolean
        Get
            Return Me.galvatraXray__cFieldSpecified
        End Get
        Set
            Me.galvatraXray__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Named Name, so it shares its spelling with the type of Owner. The two are unrelated in this
    ''' class, and the element written is simply Name.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held apart from Contract__c and Contract__r. Nothing here relates this string to either of
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OnlineContract__c() As String
        Get
            Return Me.onlineContract__cField
        End Get
        Set
            Me.onlineContract__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunities__r() As QueryResult
        Get
            Return Me.opportunities__rField
        End Get
        Set
            Me.opportunities__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity__c() As String
        Get
            Return Me.opportunity__cField
        End Get
        Set
            Me.opportunity__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity__r() As Opportunity
        Get
            Return Me.opportunity__rField
        End Get
        Set
            Me.opportunity__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Owner's object is nested in full when written. A Nothing owner becomes a nil element even
    ''' while OwnerId is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain id text, not checked against Owner. Sending both with different records is possible
    ''' because each is set on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written in invariant number form, such as 12.5 rather than 12,5, whatever the thread
    ''' culture.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Price__c() As System.Nullable(Of Double)
        Get
            Return Me.price__cField
        End Get
        Set
            Me.price__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' False by default. A Price__c set in code is therefore silent on the wire until this is set
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Price__cSpecified() As Boolean
        Get
            Return Me.price__cFieldSpecified
        End Get
        Set
            Me.price__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Separate from product_number__c and Product__r. The class does not fill one from another.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProductCode__c() As String
        Get
            Return Me.productCode__cField
        End Get
        Set
            Me.productCode__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product_Category__c() As String
        Get
            Return Me.product_Category__cField
        End Get
        Set
            Me.product_Category__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product_Unit__c() As String
        Get
            Return Me.product_Unit__cField
        End Get
        Set
            Me.product_Unit__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product__c() As String
        Get
            Return Me.product__cField
        End Get
        Set
            Me.product__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A nested Product2 object written in full. Leaving it Nothing while Product__c holds an id
    ''' writes a nil element next to that id.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product__r() As Product2
        Get
            Return Me.product__rField
        End Get
        Set
            Me.product__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The object half of the record-type lookup, written in full when set and as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordType() As RecordType
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordTypeId() As String
        Get
            Return Me.recordTypeIdField
        End Get
        Set
            Me.recordTypeIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_EQUNR__c() As String
        Get
            Return Me.sAP_EQUNR__cField
        End Get
        Set
            Me.sAP_EQUNR__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_ZZPRODH__c() As String
        Get
            Return Me.sAP_ZZPRODH__cField
        End Get
        Set
            Me.sAP_ZZPRODH__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_productgroup_image__c() As String
        Get
            Return Me.sAP_productgroup_image__cField
        End Get
        Set
            Me.sAP_productgroup_image__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Shares() As QueryResult
        Get
            Return Me.sharesField
        End Get
        Set
            Me.sharesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Full time of day is kept. Like the other timestamps, a Date with unspecified Kind is written
    ''' without any zone.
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
    ''' Must be True for SystemModstamp to be written. It is set True automatically whenever a
    ''' SystemModstamp element is read.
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
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set
            Me.taskRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamViewerID__c() As String
        Get
            Return Me.teamViewerID__cField
        End Get
        Set
            Me.teamViewerID__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested object written in full when set, nil when Nothing, and not consulted anywhere in this
    ''' class.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WOOD_number__c() As String
        Get
            Return Me.wOOD_number__cField
        End Get
        Set
            Me.wOOD_number__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Starts with a lower-case letter, and so does its element, because XML names are
    ''' case-sensitive. Renaming it to Acceptance_date__c would make incoming acceptance_date__c
    ''' elements go unread.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property acceptance_date__c() As System.Nullable(Of Date)
        Get
            Return Me.acceptance_date__cField
        End Get
        Set
            Me.acceptance_date__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property acceptance_date__cSpecified() As Boolean
        Get
            Return Me.acceptance_date__cFieldSpecified
        End Get
        Set
            Me.acceptance_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only like the others in this group. No check orders it against acceptance_date__c or
    ''' delivery_date__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property cancel_date__c() As System.Nullable(Of Date)
        Get
            Return Me.cancel_date__cField
        End Get
        Set
            Me.cancel_date__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property cancel_date__cSpecified() As Boolean
        Get
            Return Me.cancel_date__cFieldSpecified
        End Get
        Set
            Me.cancel_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only, so a delivery at any time of day is sent as that day and reads back at 00:00.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property delivery_date__c() As System.Nullable(Of Date)
        Get
            Return Me.delivery_date__cField
        End Get
        Set
            Me.delivery_date__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property delivery_date__cSpecified() As Boolean
        Get
            Return Me.delivery_date__cFieldSpecified
        End Get
        Set
            Me.delivery_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain id text. No uniqueness or format check is made here, so duplicates across records are
    ''' not detected by this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property extern_Id__c() As String
        Get
            Return Me.extern_Id__cField
        End Get
        Set
            Me.extern_Id__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installation_attribute__c() As String
        Get
            Return Me.installation_attribute__cField
        End Get
        Set
            Me.installation_attribute__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_product_histories__r() As QueryResult
        Get
            Return Me.installed_product_histories__rField
        End Get
        Set
            Me.installed_product_histories__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Child records of this type arrive wrapped in a QueryResult rather than as a list of
    ''' installed_product__c, so reaching them goes through that type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_products__r() As QueryResult
        Get
            Return Me.installed_products__rField
        End Get
        Set
            Me.installed_products__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installedproduct_state__c() As String
        Get
            Return Me.installedproduct_state__cField
        End Get
        Set
            Me.installedproduct_state__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Maps to an element spelled exactly as the property name stands. Any change to the spelling
    ''' stops matching incoming elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installiertes_Produkt_Gew_hrleistungen__r() As QueryResult
        Get
            Return Me.installiertes_Produkt_Gew_hrleistungen__rField
        End Get
        Set
            Me.installiertes_Produkt_Gew_hrleistungen__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only. It is sent only when invoice_date__cSpecified is True, regardless of the other
    ''' dates in the group.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property invoice_date__c() As System.Nullable(Of Date)
        Get
            Return Me.invoice_date__cField
        End Get
        Set
            Me.invoice_date__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoice_date__cSpecified() As Boolean
        Get
            Return Me.invoice_date__cFieldSpecified
        End Get
        Set
            Me.invoice_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The id form of the link whose object form is main_installed_product__r. Setting either
    ''' leaves the other unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property main_installed_product__c() As String
        Get
            Return Me.main_installed_product__cField
        End Get
        Set
            Me.main_installed_product__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed as this same class, so serializing it writes a whole nested installed_product__c with
    ''' all its own properties and flags.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property main_installed_product__r() As installed_product__c
        Get
            Return Me.main_installed_product__rField
        End Get
        Set
            Me.main_installed_product__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property main_installed_product_number__c() As String
        Get
            Return Me.main_installed_product_number__cField
        End Get
        Set
            Me.main_installed_product_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property model_range__c() As String
        Get
            Return Me.model_range__cField
        End Get
        Set
            Me.model_range__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Its flag is independent of the other dates. A confirmed order date can be sent while
    ''' sale_date__c is held back.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property order_confirmation_date__c() As System.Nullable(Of Date)
        Get
            Return Me.order_confirmation_date__cField
        End Get
        Set
            Me.order_confirmation_date__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property order_confirmation_date__cSpecified() As Boolean
        Get
            Return Me.order_confirmation_date__cFieldSpecified
        End Get
        Set
            Me.order_confirmation_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain text, unrelated in code to the SAP_EQUNR__c or product_number__c strings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property order_number__c() As String
        Get
            Return Me.order_number__cField
        End Get
        Set
            Me.order_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property producer__c() As String
        Get
            Return Me.producer__cField
        End Get
        Set
            Me.producer__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Subsidiary__c object nested in full when written. producer__c is not derived from it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property producer__r() As Subsidiary__c
        Get
            Return Me.producer__rField
        End Get
        Set
            Me.producer__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' product_group2__c and product_group__c are two separate strings. Neither is copied into or
    ''' checked against the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_group2__c() As String
        Get
            Return Me.product_group2__cField
        End Get
        Set
            Me.product_group2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_group__c() As String
        Get
            Return Me.product_group__cField
        End Get
        Set
            Me.product_group__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Distinct from ProductCode__c. Both are written if set, and the class makes no comparison
    ''' between them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_number__c() As String
        Get
            Return Me.product_number__cField
        End Get
        Set
            Me.product_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property project_manager__c() As String
        Get
            Return Me.project_manager__cField
        End Get
        Set
            Me.project_manager__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as a nested User element in full, or as nil when Nothing, independently of
    ''' project_manager__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property project_manager__r() As User
        Get
            Return Me.project_manager__rField
        End Get
        Set
            Me.project_manager__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only on the wire, with its time part dropped on writing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property sale_date__c() As System.Nullable(Of Date)
        Get
            Return Me.sale_date__cField
        End Get
        Set
            Me.sale_date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for sale_date__c to be sent. It also turns True after any read that included
    ''' the element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sale_date__cSpecified() As Boolean
        Get
            Return Me.sale_date__cFieldSpecified
        End Get
        Set
            Me.sale_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text with no format or uniqueness check in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serial_number__c() As String
        Get
            Return Me.serial_number__cField
        End Get
        Set
            Me.serial_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property state_handling__c() As String
        Get
            Return Me.state_handling__cField
        End Get
        Set
            Me.state_handling__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored apart from installedproduct_state__c and state_handling__c, and any of the three may
    ''' be set without the others.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property status__c() As String
        Get
            Return Me.status__cField
        End Get
        Set
            Me.status__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returned and written as text. Code needing a number must parse it and deal with values that
    ''' do not parse.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property year_of_manufacture__c() As String
        Get
            Return Me.year_of_manufacture__cField
        End Get
        Set
            ' Accepts any string, Nothing included, which is then written as a nil element.
            Me.year_of_manufacture__cField = value
        End Set
    End Property
End Class
