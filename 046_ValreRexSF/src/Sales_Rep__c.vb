' Declares XmlSerializer-bound data classes for records exchanged in the
' urn:sobject.enterprise.soap.sforce.com namespace: a Sales_Rep__c record and a
' related_ServiceteamProducts__History row, both deriving from sObject. Neither class has logic;
' each property stores into and returns its private backing field, and the serializer maps each
' public property to an XML element of the same name. Parent lookups are kept both as a string and
' as a typed object, and child collections are QueryResult values. Every nullable date or boolean
' is paired with a Boolean Specified switch that decides whether its element is written at all, so
' callers must set value and switch together.
Imports System.Xml.Serialization

''' <summary>
''' The XmlType namespace puts this type's elements in the enterprise sObject namespace, so XML
''' whose elements sit in another namespace will not bind to these properties. Serializable allows
''' runtime serialization of the whole field set, DebuggerStepThrough makes the debugger step over
''' the trivial accessors, and inheriting sObject lets an instance be passed wherever the base type
''' is accepted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Rep__c
	Inherits sObject
	
	''' <summary>
	''' Holds the lookup as a plain string, while account__rField carries the same relationship as a
	''' nested Account object; nothing here keeps the two in step, so a caller that changes one must
	''' update the other itself.
	''' </summary>
	Private account__cField As String
	
	Private account__rField As Account
	
	''' <summary>
	''' Each QueryResult field holds a nested set of child records; it stays Nothing whenever the
	''' incoming XML has no element for it, so readers must null-check before walking it.
	''' </summary>
	Private activityHistoriesField As QueryResult
	
	Private attachedContentDocumentsField As QueryResult
	
	Private attachedContentNotesField As QueryResult
	
	Private attachmentsField As QueryResult
	
	''' <summary>
	''' String fields keep Nothing and an empty string apart: Nothing is written as a nil element,
	''' an empty string as an empty element.
	''' </summary>
	Private business_area__cField As String
	
	Private cockpit_Zahlen__rField As QueryResult
	
	Private combinedAttachmentsField As QueryResult
	
	Private contentDocumentLinksField As QueryResult
	
	Private countryForStatistics__cField As String
	
	Private createdByField As User
	
	Private createdByIdField As String
	
	''' <summary>
	''' Whether this date appears on the wire is decided by createdDateFieldSpecified, not by
	''' whether it has a value; the same pairing repeats for every Nullable field in this class.
	''' </summary>
	Private createdDateField As System.Nullable(Of Date)
	
	''' <summary>
	''' Starts False, so a freshly constructed record writes no CreatedDate element until this is
	''' set True.
	''' </summary>
	Private createdDateFieldSpecified As Boolean
	
	Private currencyIsoCodeField As String
	
	''' <summary>
	''' Declared DateTime, which in Visual Basic is the same type as Date; what sets it apart from
	''' the timestamps around it is the xs:date mapping on its property.
	''' </summary>
	Private dateOfContract__cField As System.Nullable(Of DateTime)
	
	Private dateOfContract__cFieldSpecified As Boolean
	
	Private duplicateRecordItemsField As QueryResult
	
	Private emailsField As QueryResult
	
	Private eventRelationsField As QueryResult
	
	Private eventsField As QueryResult
	
	Private feedSubscriptionsForEntityField As QueryResult
	
	Private feedsField As QueryResult
	
	Private historiesField As QueryResult
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private lastActivityDateField As System.Nullable(Of DateTime)
	
	Private lastActivityDateFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private lastReferencedDateField As System.Nullable(Of Date)
	
	Private lastReferencedDateFieldSpecified As Boolean
	
	Private lastViewedDateField As System.Nullable(Of Date)
	
	Private lastViewedDateFieldSpecified As Boolean
	
	Private leads__rField As QueryResult
	
	Private lookedUpFromActivitiesField As QueryResult
	
	Private messeberichte__rField As QueryResult
	
	Private nameField As String
	
	Private networkUserHistoryRecentToRecordField As QueryResult
	
	Private notesField As QueryResult
	
	Private notesAndAttachmentsField As QueryResult
	
	Private openActivitiesField As QueryResult
	
	Private opportunities__rField As QueryResult
	
	Private ownerField As Name
	
	Private ownerIdField As String
	
	Private parentEntitiesField As QueryResult
	
	Private picture_SalesRep__cField As String
	
	Private processInstancesField As QueryResult
	
	Private processStepsField As QueryResult
	
	Private productGroup2__cField As String
	
	Private product_Category__cField As String
	
	Private product_Unit__cField As String
	
	Private recordAssociatedGroupsField As QueryResult
	
	Private sAP_Kreditor__cField As String
	
	Private sAP_SALES_GRP__cField As String
	
	Private sAP_VKBUR__cField As String
	
	Private salesOffices_Sales_Groups__rField As QueryResult
	
	Private salesRepGroups__rField As QueryResult
	
	Private salesRepType__cField As String
	
	Private salesRep_status_image__cField As String
	
	Private sales_Rep_Accounts__rField As QueryResult
	
	Private sales_Rep_Companies__rField As QueryResult
	
	Private sales_Rep_Manager__rField As QueryResult
	
	Private sales_Rep_number__cField As String
	
	Private sales_Territories__rField As QueryResult
	
	Private serviceteams__rField As QueryResult
	
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	Private tagsField As QueryResult
	
	Private taskRelationsField As QueryResult
	
	Private tasksField As QueryResult
	
	Private topicAssignmentsField As QueryResult
	
	''' <summary>
	''' A single nested object rather than a QueryResult collection, so it is read directly instead
	''' of through a result set.
	''' </summary>
	Private userRecordAccessField As UserRecordAccess
	
	Private wIM_Zahlen__rField As QueryResult
	
	''' <summary>
	''' Field names from here on start lowercase; since element names come from property names and
	''' XML matching is case-sensitive, their casing must be kept exactly as is.
	''' </summary>
	Private active__cField As System.Nullable(Of Boolean)
	
	Private active__cFieldSpecified As Boolean
	
	Private autoassign__cField As System.Nullable(Of Boolean)
	
	Private autoassign__cFieldSpecified As Boolean
	
	Private description__cField As String
	
	Private old_Sales_Rep_number__cField As String
	
	Private related_user__cField As String
	
	Private related_user__rField As User
	
	Private use_for_Cockpit__cField As System.Nullable(Of Boolean)
	
	Private use_for_Cockpit__cFieldSpecified As Boolean
	
	''' <summary>
	''' With IsNullable true, a Nothing value is still written as an element marked xsi:nil="true"
	''' instead of being left out. The element name is taken from the property name, so renaming
	''' this or any other property changes the XML it reads and writes.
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
	
	''' <summary>
	''' Typed parent object written as a nested element with its own children; when it is Nothing it
	''' becomes a nil element just like the string lookup.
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
	''' Like every QueryResult property, this hands back the stored reference itself, so changes
	''' made through the returned object change this record's data.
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
	Public Property Business_area__c() As String
		Get
			Return Me.business_area__cField
		End Get
		Set
			Me.business_area__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Cockpit_Zahlen__r() As QueryResult
		Get
			Return Me.cockpit_Zahlen__rField
		End Get
		Set
			Me.cockpit_Zahlen__rField = value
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
	Public Property CountryForStatistics__c() As String
		Get
			Return Me.countryForStatistics__cField
		End Get
		Set
			Me.countryForStatistics__cField = value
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
	
	''' <summary>
	''' Kept separately from CreatedBy; the deserializer fills each from its own element, so one can
	''' be set while the other is Nothing.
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
	''' Pairing example: if CreatedDate holds a value but CreatedDateSpecified is False, the
	''' serializer writes no CreatedDate element at all; if CreatedDateSpecified is True and
	''' CreatedDate is Nothing, it writes a nil CreatedDate element.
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
	''' XmlIgnore keeps the switch itself off the wire; the serializer still finds it by the
	''' property-name-plus-Specified rule, checks it before writing CreatedDate, and sets it True
	''' when it reads a CreatedDate element, so after a read it tells whether the element was
	''' present.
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
	''' DataType "date" makes the serializer write and read only the calendar day: a value with a
	''' time of 15:30 goes out without its time, and the value read back has midnight as its time.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
	Public Property DateOfContract__c() As System.Nullable(Of DateTime)
		Get
			Return Me.dateOfContract__cField
		End Get
		Set
			Me.dateOfContract__cField = value
		End Set
	End Property
	
	''' <summary>
	''' Must be set True along with DateOfContract__c for the contract date to be sent; after a read
	''' it is True only if the element was present.
	''' </summary>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property DateOfContract__cSpecified() As Boolean
		Get
			Return Me.dateOfContract__cFieldSpecified
		End Get
		Set
			Me.dateOfContract__cFieldSpecified = value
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
	''' Nullable so that an absent flag can be told apart from False; with IsDeletedSpecified False
	''' the flag is not sent even when it holds a value.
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
	''' Shares the xs:date mapping of DateOfContract__c, so any time portion is lost on a round
	''' trip.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
	Public Property LastActivityDate() As System.Nullable(Of DateTime)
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
	
	''' <summary>
	''' The expanded User record; LastModifiedById carries the same reference as a string and is
	''' filled independently by the deserializer.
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
	
	''' <summary>
	''' Same value-plus-switch rule as CreatedDate: LastModifiedDateSpecified must be True for this
	''' date to be written.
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
	Public Property Leads__r() As QueryResult
		Get
			Return Me.leads__rField
		End Get
		Set
			Me.leads__rField = value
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
	Public Property Messeberichte__r() As QueryResult
		Get
			Return Me.messeberichte__rField
		End Get
		Set
			Me.messeberichte__rField = value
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
	
	''' <summary>
	''' Typed Name rather than User, unlike CreatedBy and LastModifiedBy, so only the members of
	''' Name are available when the owner comes back expanded.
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
	Public Property Picture_SalesRep__c() As String
		Get
			Return Me.picture_SalesRep__cField
		End Get
		Set
			Me.picture_SalesRep__cField = value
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
	Public Property ProductGroup2__c() As String
		Get
			Return Me.productGroup2__cField
		End Get
		Set
			Me.productGroup2__cField = value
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
	Public Property RecordAssociatedGroups() As QueryResult
		Get
			Return Me.recordAssociatedGroupsField
		End Get
		Set
			Me.recordAssociatedGroupsField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SAP_Kreditor__c() As String
		Get
			Return Me.sAP_Kreditor__cField
		End Get
		Set
			Me.sAP_Kreditor__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SAP_SALES_GRP__c() As String
		Get
			Return Me.sAP_SALES_GRP__cField
		End Get
		Set
			Me.sAP_SALES_GRP__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SAP_VKBUR__c() As String
		Get
			Return Me.sAP_VKBUR__cField
		End Get
		Set
			Me.sAP_VKBUR__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SalesOffices_Sales_Groups__r() As QueryResult
		Get
			Return Me.salesOffices_Sales_Groups__rField
		End Get
		Set
			Me.salesOffices_Sales_Groups__rField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SalesRepGroups__r() As QueryResult
		Get
			Return Me.salesRepGroups__rField
		End Get
		Set
			Me.salesRepGroups__rField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SalesRepType__c() As String
		Get
			Return Me.salesRepType__cField
		End Get
		Set
			Me.salesRepType__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SalesRep_status_image__c() As String
		Get
			Return Me.salesRep_status_image__cField
		End Get
		Set
			Me.salesRep_status_image__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Sales_Rep_Accounts__r() As QueryResult
		Get
			Return Me.sales_Rep_Accounts__rField
		End Get
		Set
			Me.sales_Rep_Accounts__rField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Sales_Rep_Companies__r() As QueryResult
		Get
			Return Me.sales_Rep_Companies__rField
		End Get
		Set
			Me.sales_Rep_Companies__rField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Sales_Rep_Manager__r() As QueryResult
		Get
			Return Me.sales_Rep_Manager__rField
		End Get
		Set
			Me.sales_Rep_Manager__rField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Sales_Rep_number__c() As String
		Get
			Return Me.sales_Rep_number__cField
		End Get
		Set
			Me.sales_Rep_number__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Sales_Territories__r() As QueryResult
		Get
			Return Me.sales_Territories__rField
		End Get
		Set
			Me.sales_Territories__rField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Serviceteams__r() As QueryResult
		Get
			Return Me.serviceteams__rField
		End Get
		Set
			Me.serviceteams__rField = value
		End Set
	End Property
	
	''' <summary>
	''' Follows the same value-plus-switch rule as the other timestamps; without
	''' SystemModstampSpecified True the value is never written.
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
	Public Property TopicAssignments() As QueryResult
		Get
			Return Me.topicAssignmentsField
		End Get
		Set
			Me.topicAssignmentsField = value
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
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property WIM_Zahlen__r() As QueryResult
		Get
			Return Me.wIM_Zahlen__rField
		End Get
		Set
			Me.wIM_Zahlen__rField = value
		End Set
	End Property
	
	''' <summary>
	''' The lowercase property name becomes the lowercase element name; because XML matching is
	''' case-sensitive, an element spelled Active__c would not bind here.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property active__c() As System.Nullable(Of Boolean)
		Get
			Return Me.active__cField
		End Get
		Set
			Me.active__cField = value
		End Set
	End Property
	
	''' <summary>
	''' Same switch pattern as CreatedDateSpecified: active__c is sent only while this is True, and
	''' reading an active__c element sets it True.
	''' </summary>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property active__cSpecified() As Boolean
		Get
			Return Me.active__cFieldSpecified
		End Get
		Set
			Me.active__cFieldSpecified = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property autoassign__c() As System.Nullable(Of Boolean)
		Get
			Return Me.autoassign__cField
		End Get
		Set
			Me.autoassign__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property autoassign__cSpecified() As Boolean
		Get
			Return Me.autoassign__cFieldSpecified
		End Get
		Set
			Me.autoassign__cFieldSpecified = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property description__c() As String
		Get
			Return Me.description__cField
		End Get
		Set
			Me.description__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property old_Sales_Rep_number__c() As String
		Get
			Return Me.old_Sales_Rep_number__cField
		End Get
		Set
			Me.old_Sales_Rep_number__cField = value
		End Set
	End Property
	
	''' <summary>
	''' String form of the related user; related_user__r holds the expanded User, and the two are
	''' set independently.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property related_user__c() As String
		Get
			Return Me.related_user__cField
		End Get
		Set
			Me.related_user__cField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property related_user__r() As User
		Get
			Return Me.related_user__rField
		End Get
		Set
			Me.related_user__rField = value
		End Set
	End Property
	
	''' <summary>
	''' Nullable boolean with the same tri-state reading as IsDeleted: True, False, or absent when
	''' use_for_Cockpit__cSpecified is False.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property use_for_Cockpit__c() As System.Nullable(Of Boolean)
		Get
			Return Me.use_for_Cockpit__cField
		End Get
		Set
			Me.use_for_Cockpit__cField = value
		End Set
	End Property
	
	''' <summary>
	''' Last switch of the class; like the others it must be set by hand whenever use_for_Cockpit__c
	''' is assigned in code.
	''' </summary>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property use_for_Cockpit__cSpecified() As Boolean
		Get
			Return Me.use_for_Cockpit__cFieldSpecified
		End Get
		Set
			Me.use_for_Cockpit__cFieldSpecified = value
		End Set
	End Property
End Class


   ''' <summary>
   ''' A second record type in the same namespace and with the same serializer attributes, tied to a
   ''' related_ServiceteamProducts__c parent; Field holds a string while OldValue and NewValue hold
   ''' untyped values.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")> _
   Public Class related_ServiceteamProducts__History
       Inherits sObject

       ''' <summary>
       ''' Unlike in Sales_Rep__c, CreatedBy here is typed Name, so the creator's expanded record
       ''' exposes only Name's members.
       ''' </summary>
       Private createdByField As Name

       Private createdByIdField As String

       Private createdDateField As System.Nullable(Of Date)

       Private createdDateFieldSpecified As Boolean

       Private fieldField As String

       Private isDeletedField As System.Nullable(Of Boolean)

       Private isDeletedFieldSpecified As Boolean

       ''' <summary>
       ''' Typed Object so the element can carry values of different XML schema types; when writing,
       ''' the serializer tags it with xsi:type from the value's runtime type and throws for types
       ''' it cannot map, and when reading it builds the .NET type named by xsi:type when it knows
       ''' it.
       ''' </summary>
       Private newValueField As Object

       Private oldValueField As Object

       Private parentField As related_ServiceteamProducts__c

       Private parentIdField As String

       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property CreatedBy() As Name
           Get
               Return Me.createdByField
           End Get
           Set(ByVal value As Name)
               Me.createdByField = value
           End Set
       End Property

       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property CreatedById() As String
           Get
               Return Me.createdByIdField
           End Get
           Set(ByVal value As String)
               Me.createdByIdField = value
           End Set
       End Property

       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property CreatedDate() As System.Nullable(Of Date)
           Get
               Return Me.createdDateField
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               Me.createdDateField = value
           End Set
       End Property

       ''' <summary>
       ''' Same switch pattern: CreatedDate is written only while this is True.
       ''' </summary>
       <System.Xml.Serialization.XmlIgnoreAttribute()> _
       Public Property CreatedDateSpecified() As Boolean
           Get
               Return Me.createdDateFieldSpecified
           End Get
           Set(ByVal value As Boolean)
               Me.createdDateFieldSpecified = value
           End Set
       End Property

       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property Field() As String
           Get
               Return Me.fieldField
           End Get
           Set(ByVal value As String)
               Me.fieldField = value
           End Set
       End Property

       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property IsDeleted() As System.Nullable(Of Boolean)
           Get
               Return Me.isDeletedField
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               Me.isDeletedField = value
           End Set
       End Property

       <System.Xml.Serialization.XmlIgnoreAttribute()> _
       Public Property IsDeletedSpecified() As Boolean
           Get
               Return Me.isDeletedFieldSpecified
           End Get
           Set(ByVal value As Boolean)
               Me.isDeletedFieldSpecified = value
           End Set
       End Property

       ''' <summary>
       ''' Because the declared type is Object, callers must test or convert the returned value's
       ''' runtime type before use; a value the serializer could not map to a known type can come
       ''' back as raw XML nodes rather than a primitive.
       ''' </summary>
       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property NewValue() As Object
           Get
               Return Me.newValueField
           End Get
           Set(ByVal value As Object)
               Me.newValueField = value
           End Set
       End Property

       ''' <summary>
       ''' Obeys the same Object rules as NewValue, and each of the two can be Nothing on its own.
       ''' </summary>
       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property OldValue() As Object
           Get
               Return Me.oldValueField
           End Get
           Set(ByVal value As Object)
               Me.oldValueField = value
           End Set
       End Property

       ''' <summary>
       ''' Typed parent record; ParentId holds the same link as a string, and nothing here keeps the
       ''' two consistent.
       ''' </summary>
       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property Parent() As related_ServiceteamProducts__c
           Get
               Return Me.parentField
           End Get
           Set(ByVal value As related_ServiceteamProducts__c)
               Me.parentField = value
           End Set
       End Property

       <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
       Public Property ParentId() As String
           Get
               Return Me.parentIdField
           End Get
           Set(ByVal value As String)
               Me.parentIdField = value
           End Set
       End Property
   End Class
