' Maps one Serviceteam__c record to and from XML in the sObject namespace, so XmlSerializer can
' read it from responses and write it into requests. The class only holds state. Every property is
' a plain get/set over its own private backing field, with no validation, conversion or
' cross-field logic. Scalar columns are strings or nullable Date/Boolean values. Lookups appear
' both as an Id string and as a related object, and child relationships appear as QueryResult
' values. Each nullable value type is paired with an XmlIgnore'd ...Specified flag that the
' serializer consults, so callers must set a value and its flag together for the value to be sent.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The XmlType namespace qualifies the XML type name Serviceteam__c, so any xsi:type naming this
''' class must use that namespace. Serializable permits runtime serialization of instances.
''' DebuggerStepThrough makes the debugger step over the trivial accessors. DesignerCategory("code")
''' keeps the designer from treating the class as a component surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Serviceteam__c
    Inherits sObject
    
    ''' <summary>
    ''' Backing fields hold exactly what their properties were last given. Nullable value-type
    ''' fields start as Nothing and their ...Specified partners start as False, so a freshly
    ''' constructed instance writes none of those elements.
    ''' </summary>
    Private active_date__cField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Read only by XmlSerializer through Active_date__cSpecified, never by other code in this
    ''' class, and independent of whether active_date__cField holds a value.
    ''' </summary>
    Private active_date__cFieldSpecified As Boolean
    
    Private assignedProductHierarchy__cField As String
    
    ''' <summary>
    ''' QueryResult fields start as Nothing. Because their properties carry IsNullable, a Nothing
    ''' here is written as an element marked xsi:nil rather than left out of the XML.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private business_hours__cField As String
    
    Private city__cField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private country_A_N_GlobalServiceteam__cField As String
    
    Private country_O_Z_GlobalServiceteam__cField As String
    
    Private country__cField As String
    
    ''' <summary>
    ''' The related User object is stored apart from createdByIdField below, and nothing in the
    ''' class keeps the two consistent.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private e_Mail__cField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private fax__cField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private global_Serviceteam__cField As System.Nullable(Of Boolean)
    
    Private global_Serviceteam__cFieldSpecified As Boolean
    
    Private historiesField As QueryResult
    
    Private inactive_date__cField As System.Nullable(Of Date)
    
    Private inactive_date__cFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Holds the record's Name column, which is unrelated to the Name type used for ownerField
    ''' below.
    ''' </summary>
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Object form of the owner lookup, typed as Name, while ownerIdField holds the Id string; each
    ''' is written by its own setter only.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private picture_Serviceteam__cField As String
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private public_holidays__cField As String
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private region__cField As String
    
    Private salesRepServiceTeam__cField As String
    
    ''' <summary>
    ''' Object form of the lookup whose Id string lives in salesRepServiceTeam__cField; the two can
    ''' disagree because each setter touches only its own field.
    ''' </summary>
    Private salesRepServiceTeam__rField As Sales_Rep__c
    
    Private serviceteamCompanyProductAssignments__rField As QueryResult
    
    Private serviceteam_ID__cField As String
    
    Private servicetype__cField As String
    
    Private street__cField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private telephone__cField As String
    
    Private topicAssignmentsField As QueryResult
    
    Private userRecordAccessField As UserRecordAccess
    
    Private related_Serviceteams__rField As QueryResult
    
    Private zipcode__cField As String
    
    ''' <summary>
    ''' DataType "date" makes the serializer write and read only the calendar-date part (xs:date),
    ''' so any time of day stored here is dropped on the wire. The element is written only when
    ''' Active_date__cSpecified is True. With the flag True and the value Nothing, it goes out as an
    ''' xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Active_date__c() As System.Nullable(Of Date)
        Get
            Return Me.active_date__cField
        End Get
        Set
            Me.active_date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer recognises the ...Specified
    ''' suffix, checks this flag before writing Active_date__c, and sets it True when it reads that
    ''' element. The Active_date__c setter does not touch this flag, so assigning a date while the
    ''' flag stays False sends nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Active_date__cSpecified() As Boolean
        Get
            Return Me.active_date__cFieldSpecified
        End Get
        Set
            Me.active_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Strings need no Specified flag. With IsNullable true, a Nothing value is still written, as
    ''' an empty element carrying xsi:nil="true", and such an element reads back as Nothing. An
    ''' empty string, by contrast, is written as an empty element without nil and reads back as an
    ''' empty string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssignedProductHierarchy__c() As String
        Get
            Return Me.assignedProductHierarchy__cField
        End Get
        Set
            Me.assignedProductHierarchy__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Related rows nested under this element are read into a QueryResult. The property keeps
    ''' whatever the serializer produced, which is Nothing when the element was absent or nil.
    ''' </summary>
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
    Public Property Business_hours__c() As String
        Get
            Return Me.business_hours__cField
        End Get
        Set
            Me.business_hours__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City__c() As String
        Get
            Return Me.city__cField
        End Get
        Set
            Me.city__cField = value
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
    Public Property Country_A_N_GlobalServiceteam__c() As String
        Get
            Return Me.country_A_N_GlobalServiceteam__cField
        End Get
        Set
            Me.country_A_N_GlobalServiceteam__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country_O_Z_GlobalServiceteam__c() As String
        Get
            Return Me.country_O_Z_GlobalServiceteam__cField
        End Get
        Set
            Me.country_O_Z_GlobalServiceteam__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country__c() As String
        Get
            Return Me.country__cField
        End Get
        Set
            Me.country__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' CreatedBy and CreatedById describe the same lookup in object and Id form. Each setter writes
    ''' only its own field, so code that changes one must update or clear the other itself.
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
    
    ''' <summary>
    ''' Id form of the creator lookup; with IsNullable, leaving it Nothing still emits an xsi:nil
    ''' element on write.
    ''' </summary>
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
    ''' Without a DataType, this Date is handled as xs:dateTime and keeps the time of day, unlike
    ''' Active_date__c and Inactive_date__c, which are cut to the date.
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
    ''' Same contract as Active_date__cSpecified: while this stays False, CreatedDate is omitted on
    ''' write even if it holds a value, and reading the element sets it True.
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
    Public Property DuplicateRecordItems() As QueryResult
        Get
            Return Me.duplicateRecordItemsField
        End Get
        Set
            Me.duplicateRecordItemsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property E_Mail__c() As String
        Get
            Return Me.e_Mail__cField
        End Get
        Set
            Me.e_Mail__cField = value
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
    Public Property Fax__c() As String
        Get
            Return Me.fax__cField
        End Get
        Set
            Me.fax__cField = value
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
    
    ''' <summary>
    ''' A nullable Boolean with a Specified flag gives three read outcomes: element absent (flag
    ''' False, value Nothing), element marked nil (flag True, value Nothing), or true/false (flag
    ''' True).
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Global_Serviceteam__c() As System.Nullable(Of Boolean)
        Get
            Return Me.global_Serviceteam__cField
        End Get
        Set
            Me.global_Serviceteam__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True alongside Global_Serviceteam__c for a true or false value to be written;
    ''' the value setter never sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Global_Serviceteam__cSpecified() As Boolean
        Get
            Return Me.global_Serviceteam__cFieldSpecified
        End Get
        Set
            Me.global_Serviceteam__cFieldSpecified = value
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
    ''' Also restricted to xs:date like Active_date__c, so only the calendar day travels; the class
    ''' does not compare this date with Active_date__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Inactive_date__c() As System.Nullable(Of Date)
        Get
            Return Me.inactive_date__cField
        End Get
        Set
            Me.inactive_date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls whether Inactive_date__c is written at all; a False flag suppresses the element
    ''' whatever the date field holds.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Inactive_date__cSpecified() As Boolean
        Get
            Return Me.inactive_date__cFieldSpecified
        End Get
        Set
            Me.inactive_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when IsDeletedSpecified is True, so a record built in code and never flagged
    ''' leaves this element out entirely.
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
    ''' Handled as xs:dateTime like CreatedDate and governed by LastModifiedDateSpecified in the
    ''' same way.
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
    
    ''' <summary>
    ''' The XML element name comes from the property name because no ElementName is given. Renaming
    ''' any property here changes the element it maps to, and incoming elements with the old name
    ''' are then not bound.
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
    ''' Typed as Name rather than User, so the owner element is read through that class; OwnerId
    ''' holds the Id form and is not kept in step with it.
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
    ''' Id string of the owner; setting it leaves Owner unchanged, and the reverse also holds.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Picture_Serviceteam__c() As String
        Get
            Return Me.picture_Serviceteam__cField
        End Get
        Set
            Me.picture_Serviceteam__cField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Public_holidays__c() As String
        Get
            Return Me.public_holidays__cField
        End Get
        Set
            Me.public_holidays__cField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Region__c() As String
        Get
            Return Me.region__cField
        End Get
        Set
            Me.region__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id string of the Sales_Rep__c lookup, while SalesRepServiceTeam__r carries the related
    ''' record itself. Each may be filled or Nothing independently of the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesRepServiceTeam__c() As String
        Get
            Return Me.salesRepServiceTeam__cField
        End Get
        Set
            Me.salesRepServiceTeam__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a nested Sales_Rep__c read from the element of the same name; a nil or absent element
    ''' leaves Nothing here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesRepServiceTeam__r() As Sales_Rep__c
        Get
            Return Me.salesRepServiceTeam__rField
        End Get
        Set
            Me.salesRepServiceTeam__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The __r suffix marks a relationship, so this holds the related assignment rows as a
    ''' QueryResult rather than a single object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServiceteamCompanyProductAssignments__r() As QueryResult
        Get
            Return Me.serviceteamCompanyProductAssignments__rField
        End Get
        Set
            Me.serviceteamCompanyProductAssignments__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Serviceteam_ID__c() As String
        Get
            Return Me.serviceteam_ID__cField
        End Get
        Set
            Me.serviceteam_ID__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Servicetype__c() As String
        Get
            Return Me.servicetype__cField
        End Get
        Set
            Me.servicetype__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Street__c() As String
        Get
            Return Me.street__cField
        End Get
        Set
            Me.street__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Handled as xs:dateTime and gated by SystemModstampSpecified, following the same pattern as
    ''' the other non-date timestamps in this class.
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
    ''' Left False on a new instance, so SystemModstamp is not written unless the caller sets this
    ''' flag as well.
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
    Public Property Telephone__c() As String
        Get
            Return Me.telephone__cField
        End Get
        Set
            Me.telephone__cField = value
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
    ''' Holds the nested UserRecordAccess element as an object. As with the other reference-typed
    ''' properties, Nothing is written as xsi:nil rather than omitted.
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
    
    ''' <summary>
    ''' Starts with a lower-case letter, unlike most properties here, and the element name follows
    ''' that spelling exactly. XML element matching is case-sensitive, so this spelling must stay as
    ''' it is for the element to bind.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Serviceteams__r() As QueryResult
        Get
            Return Me.related_Serviceteams__rField
        End Get
        Set
            Me.related_Serviceteams__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Lower-case like related_Serviceteams__r, so the element is written and matched as
    ''' zipcode__c. A Nothing value goes out as an xsi:nil element because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zipcode__c() As String
        Get
            Return Me.zipcode__cField
        End Get
        Set
            Me.zipcode__cField = value
        End Set
    End Property
End Class
