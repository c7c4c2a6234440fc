' Defines three XML-serializable data classes: a meeting-report record, its sharing rows and its
' field-history rows, all in the enterprise SOAP namespace, so that XmlSerializer-based
' web-service proxies can send and receive them. Each class derives from sObject and keeps every
' element in a private backing field behind a property that only reads or assigns it, with no
' validation or side effects. Every value-typed member has a companion Specified flag, marked
' XmlIgnore, that decides whether its element is written at all, so callers must set the flag
' together with the value. The share and history classes point back to a meeting report through
' both a ParentId string and a Parent object, and nothing keeps the two in step.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Web.Services.Protocols


''' <summary>
''' Carries one meeting-report record across the SOAP boundary. The XmlType namespace puts the type
''' in the enterprise sobject namespace, which the serializer uses when it writes the xsi:type for
''' this class. Serializable also lets runtime formatters copy the private fields directly,
''' including the Specified flags. DebuggerStepThrough makes the debugger step over these trivial
''' accessors, and DesignerCategory("code") makes the IDE open the file as code rather than in a
''' designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Meeting_Report__c
    Inherits sObject
    
    ''' <summary>
    ''' Holds the related account's identifier as a plain string, with no format check. It is
    ''' independent of account__rField, so setting one never fills in or clears the other.
    ''' </summary>
    Private account__cField As String
    
    ''' <summary>
    ''' Holds the related account as a full object when a query returns it nested. It can be Nothing
    ''' while account__cField still holds an id, or the other way round.
    ''' </summary>
    Private account__rField As Account
    
    Private actions__cField As String
    
    ''' <summary>
    ''' Each QueryResult field holds one child relationship's rows when a query asks for them, and
    ''' stays Nothing otherwise. These fields are never filled in by this class itself.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private agenda__cField As String
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Uses Nullable(Of Date) so that "no value" and a real date can be told apart. Whether the
    ''' element is sent at all is controlled separately by createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' IsNullable:=true makes XmlSerializer write a Nothing string as an element marked
    ''' xsi:nil="true" instead of leaving it out. Reference-typed properties like this one have no
    ''' Specified flag, so every serialization emits them, either with a value or as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account__c() As String
        Get
            Return Me.account__cField
        End Get
        Set
            Me.account__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account__r() As Account
        Get
            Return Me.account__rField
        End Get
        Set
            Me.account__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Actions__c() As String
        Get
            Return Me.actions__cField
        End Get
        Set
            Me.actions__cField = value
        End Set
    End Property
    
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
    Public Property Agenda__c() As String
        Get
            Return Me.agenda__cField
        End Get
        Set
            Me.agenda__cField = value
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
    
    ''' <summary>
    ''' Written as an xs:dateTime element, because no DataType is given. The value alone does not
    ''' decide output: if CreatedDateSpecified is False, the element is left out even when a date is
    ''' set.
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
    ''' XmlSerializer recognises the "&lt;name&gt;Specified" naming pattern. When serializing, it
    ''' writes CreatedDate only if this is True. When deserializing, it sets this to True once the
    ''' element is read. XmlIgnore keeps the flag itself out of the XML.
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
    ''' Starts False, so a freshly constructed object sends no CreatedDate element until a caller
    ''' sets this flag to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    ''' <summary>
    ''' Backing field for the meeting end. It serializes as a full date and time, unlike
    ''' start__cField, which carries a date only.
    ''' </summary>
    Private end__cField As System.Nullable(Of Date)
    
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
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting a value here and leaving End__cSpecified False sends nothing. Setting
    ''' End__cSpecified True while the value is Nothing sends an End__c element marked xsi:nil. A
    ''' nil element read back comes in as Nothing with the flag set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property End__c() As System.Nullable(Of Date)
        Get
            Return Me.end__cField
        End Get
        Set
            Me.end__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True together with End__c, or the value is silently dropped from outgoing
    ''' XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property End__cSpecified() As Boolean
        Get
            Return Me.end__cFieldSpecified
        End Get
        Set
            Me.end__cFieldSpecified = value
        End Set
    End Property
    
    Private end__cFieldSpecified As Boolean
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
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
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Uses a three-state Boolean (True, False, Nothing), so an absent or nil element is not
    ''' mistaken for False.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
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
    ''' Reading IsDeleted after deserialization gives Nothing when the response left the element
    ''' out. Check IsDeletedSpecified to tell "not sent" apart from a nil element.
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
    
    ''' <summary>
    ''' Same Specified pattern as the date flags: it gates IsDeleted on output and is set to True
    ''' when the element is read.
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
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' DataType:="date" writes this as xs:date, so only the calendar day is sent. A value with a
    ''' 14:30 time of day comes back at midnight after a round trip.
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
    
    ''' <summary>
    ''' Gates LastActivityDate. Without it set to True, the date-only element above is never
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastActivityDateSpecified() As Boolean
        Get
            Return Me.lastActivityDateFieldSpecified
        End Get
        Set
            Me.lastActivityDateFieldSpecified = value
        End Set
    End Property
    
    Private lastActivityDateFieldSpecified As Boolean
    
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
    ''' No DataType is given, so this is written as a full xs:dateTime, and the time of day survives
    ''' a round trip.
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
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same nullable date-time plus Specified pairing as LastModifiedDate. Its element is emitted
    ''' only when LastReferencedDateSpecified is True.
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
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same nullable date-time plus Specified pairing. Its element is emitted only when
    ''' LastViewedDateSpecified is True.
    ''' </summary>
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
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free-text field. None of these string fields checks length or content before it is sent.
    ''' </summary>
    Private location__cField As String
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private minutes__cField As String
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Location__c() As String
        Get
            Return Me.location__cField
        End Get
        Set
            Me.location__cField = value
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
    Public Property Minutes__c() As String
        Get
            Return Me.minutes__cField
        End Get
        Set
            Me.minutes__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string with no Specified flag, so a Nothing Name is still written as a nil element on
    ''' every serialization.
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
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' Second opportunity link, stored as an id string. Its paired object is opportunity2__rField,
    ''' and the two are never synchronised.
    ''' </summary>
    Private opportunity2__cField As String
    
    ''' <summary>
    ''' Holds the related opportunity when a query returns it nested. It is the object counterpart
    ''' of opportunity2__cField.
    ''' </summary>
    Private opportunity2__rField As Opportunity
    
    Private opportunity3__cField As String
    
    Private opportunity3__rField As Opportunity
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id-only side of the second opportunity link. Code that changes the relationship must update
    ''' Opportunity2__r itself if it relies on the object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity2__c() As String
        Get
            Return Me.opportunity2__cField
        End Get
        Set
            Me.opportunity2__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Object side of the second opportunity link. It may be Nothing even when Opportunity2__c
    ''' holds an id.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity2__r() As Opportunity
        Get
            Return Me.opportunity2__rField
        End Get
        Set
            Me.opportunity2__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity3__c() As String
        Get
            Return Me.opportunity3__cField
        End Get
        Set
            Me.opportunity3__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity3__r() As Opportunity
        Get
            Return Me.opportunity3__rField
        End Get
        Set
            Me.opportunity3__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other opportunity members, this string has no matching object field.
    ''' </summary>
    Private opportunity_Others__cField As String
    
    Private opportunity__cField As String
    
    Private opportunity__rField As Opportunity
    
    ''' <summary>
    ''' Typed as Name rather than a concrete user type, so the owner can be deserialized as whatever
    ''' Name-compatible element the response holds.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity_Others__c() As String
        Get
            Return Me.opportunity_Others__cField
        End Get
        Set
            Me.opportunity_Others__cField = value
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
    ''' Returns the Name-typed owner object. Its id is kept separately in OwnerId, and the two can
    ''' disagree after a caller sets only one of them.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    Private parentEntitiesField As QueryResult
    
    ''' <summary>
    ''' Stored as a single string. The class does not split or parse it.
    ''' </summary>
    Private participants__cField As String
    
    Private primary_Contact__cField As String
    
    ''' <summary>
    ''' Object side of the primary-contact link. Its id counterpart is primary_Contact__cField.
    ''' </summary>
    Private primary_Contact__rField As Contact
    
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
    Public Property Participants__c() As String
        Get
            Return Me.participants__cField
        End Get
        Set
            Me.participants__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Primary_Contact__c() As String
        Get
            Return Me.primary_Contact__cField
        End Get
        Set
            Me.primary_Contact__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Primary_Contact__r() As Contact
        Get
            Return Me.primary_Contact__rField
        End Get
        Set
            Me.primary_Contact__rField = value
        End Set
    End Property
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private sharesField As QueryResult
    
    ''' <summary>
    ''' Backing field for the meeting start. Its property serializes it as xs:date, so any time of
    ''' day held here is dropped on output.
    ''' </summary>
    Private start__cField As System.Nullable(Of Date)
    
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
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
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
    ''' DataType:="date" applies here as well as on LastActivityDate. Setting Start__c to a value
    ''' with a time of day keeps that time in memory, but only the day goes over the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Start__c() As System.Nullable(Of Date)
        Get
            Return Me.start__cField
        End Get
        Set
            Me.start__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Leaving this False means Start__c is never sent, whatever value it holds. Deserialization
    ''' sets it to True whenever a Start__c element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Start__cSpecified() As Boolean
        Get
            Return Me.start__cFieldSpecified
        End Get
        Set
            Me.start__cFieldSpecified = value
        End Set
    End Property
    
    Private start__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable date-time with its own Specified flag, serialized as a full xs:dateTime.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' A single object rather than a QueryResult, so at most one access entry is carried per
    ''' record.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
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
    ''' Gates SystemModstamp on output in the same way as the other Specified flags.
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
    
    Private systemModstampFieldSpecified As Boolean
    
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
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds one UserRecordAccess object. With no Specified flag, a Nothing value is written as a
    ''' nil element.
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
''' Carries one sharing row for a meeting report: which user or group gets access, at what level and
''' for what reason. It is serialized under the same namespace and attributes as Meeting_Report__c.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Meeting_Report__Share
    Inherits sObject
    
    ''' <summary>
    ''' Kept as an unconstrained string. No enumeration or check limits which access-level values
    ''' can be set or sent.
    ''' </summary>
    Private accessLevelField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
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
    ''' Starts False, so IsDeleted is omitted from outgoing XML until a caller sets it to True.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean
    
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
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as Meeting_Report__c, so a nested parent is deserialized into the full record class
    ''' above, including its own child QueryResults.
    ''' </summary>
    Private parentField As Meeting_Report__c
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Free string with no validation on the values it may hold.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as Name so the target can be either a user or a group, depending on what the response
    ''' holds.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    ''' <summary>
    ''' Object form of the shared record. ParentId holds the id separately, and setting Parent does
    ''' not update it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Meeting_Report__c
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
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
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id side of UserOrGroup. Nothing keeps it consistent with the UserOrGroup object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries one field-history row for a meeting report: which field changed, its old and new values,
''' who made the change and when. It uses the same namespace and serialization rules as the other
''' two classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Meeting_Report__History
    Inherits sObject
    
    ''' <summary>
    ''' Typed as Name here, whereas Meeting_Report__c types its CreatedBy as User. Code that copies
    ''' between the two classes must convert.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Holds the changed field's name as a string. The class does not check it against the
    ''' properties of Meeting_Report__c.
    ''' </summary>
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Typed as Object because the changed field may hold text, a number, a date or a boolean.
    ''' XmlSerializer writes an xsi:type on output and relies on the incoming xsi:type to choose the
    ''' CLR type when reading.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
    Private parentField As Meeting_Report__c
    
    Private parentIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
    
    Private createdDateFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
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
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Returns whatever object the serializer created. Callers must test its runtime type before
    ''' casting, and Option Strict Off lets implicit narrowing casts of it compile.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same Object typing as NewValue. Either value can be Nothing, for example when the field had
    ''' no earlier value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested parent record, typed as the full Meeting_Report__c. It stays Nothing unless the query
    ''' returned it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Meeting_Report__c
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id of the record whose field changed. It is independent of Parent, so either one may be set
    ''' without the other.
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
End Class
