Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class OpenActivity
    Inherits sObject
    
    Private accountField As Account
    
    Private accountIdField As String
    
    Private activityDateField As System.Nullable(Of Date)
    
    Private activityDateFieldSpecified As Boolean
    
    Private activityDate_Editable__cField As System.Nullable(Of Date)
    
    Private activityDate_Editable__cFieldSpecified As Boolean
    
    Private activitySubtypeField As String
    
    Private activityTypeField As String
    
    Private alternateDetailField As EmailMessage
    
    Private alternateDetailIdField As String
    
    Private amount__cField As System.Nullable(Of Double)
    
    Private amount__cFieldSpecified As Boolean
    
    Private calendar_Week__cField As System.Nullable(Of Double)
    
    Private calendar_Week__cFieldSpecified As Boolean
    
    Private callDispositionField As String
    
    Private callDurationInSecondsField As System.Nullable(Of Integer)
    
    Private callDurationInSecondsFieldSpecified As Boolean
    
    Private callObjectField As String
    
    Private callTypeField As String
    
    Private comment_Short__cField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private dB_Activity_Type__cField As String
    
    Private descriptionField As String
    
    Private durationInMinutesField As System.Nullable(Of Integer)
    
    Private durationInMinutesFieldSpecified As Boolean
    
    Private endDateTimeField As System.Nullable(Of Date)
    
    Private endDateTimeFieldSpecified As Boolean
    
    Private isAllDayEventField As System.Nullable(Of Boolean)
    
    Private isAllDayEventFieldSpecified As Boolean
    
    Private isClosedField As System.Nullable(Of Boolean)
    
    Private isClosedFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isHighPriorityField As System.Nullable(Of Boolean)
    
    Private isHighPriorityFieldSpecified As Boolean
    
    Private isOwner__cField As System.Nullable(Of Double)
    
    Private isOwner__cFieldSpecified As Boolean
    
    Private isReminderSetField As System.Nullable(Of Boolean)
    
    Private isReminderSetFieldSpecified As Boolean
    
    Private isTaskField As System.Nullable(Of Boolean)
    
    Private isTaskFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private locationField As String
    
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private primaryAccountField As Account
    
    Private primaryAccountIdField As String
    
    Private primaryWhoField As Name
    
    Private primaryWhoIdField As String
    
    Private priorityField As String
    
    Private reminderDateTimeField As System.Nullable(Of Date)
    
    Private reminderDateTimeFieldSpecified As Boolean
    
    Private startDateTimeField As System.Nullable(Of Date)
    
    Private startDateTimeFieldSpecified As Boolean
    
    Private statusField As String
    
    Private subjectField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private whatField As Name
    
    Private whatIdField As String
    
    Private whoField As Name
    
    Private whoIdField As String
    
    Private extern_Id__cField As String
    
    Private offer_number__cField As String
    
    Private order_number__cField As String
    
    Private testupdatefeld__cField As String
    
    Private zip_city_street__cField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set
            Me.accountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountId() As String
        Get
            Return Me.accountIdField
        End Get
        Set
            Me.accountIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.activityDateField
        End Get
        Set
            Me.activityDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDateSpecified() As Boolean
        Get
            Return Me.activityDateFieldSpecified
        End Get
        Set
            Me.activityDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ActivityDate_Editable__c() As System.Nullable(Of Date)
        Get
            Return Me.activityDate_Editable__cField
        End Get
        Set
            Me.activityDate_Editable__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivityDate_Editable__cSpecified() As Boolean
        Get
            Return Me.activityDate_Editable__cFieldSpecified
        End Get
        Set
            Me.activityDate_Editable__cFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivitySubtype() As String
        Get
            Return Me.activitySubtypeField
        End Get
        Set
            Me.activitySubtypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityType() As String
        Get
            Return Me.activityTypeField
        End Get
        Set
            Me.activityTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AlternateDetail() As EmailMessage
        Get
            Return Me.alternateDetailField
        End Get
        Set
            Me.alternateDetailField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AlternateDetailId() As String
        Get
            Return Me.alternateDetailIdField
        End Get
        Set
            Me.alternateDetailIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Amount__c() As System.Nullable(Of Double)
        Get
            Return Me.amount__cField
        End Get
        Set
            Me.amount__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Amount__cSpecified() As Boolean
        Get
            Return Me.amount__cFieldSpecified
        End Get
        Set
            Me.amount__cFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Calendar_Week__c() As System.Nullable(Of Double)
        Get
            Return Me.calendar_Week__cField
        End Get
        Set
            Me.calendar_Week__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Calendar_Week__cSpecified() As Boolean
        Get
            Return Me.calendar_Week__cFieldSpecified
        End Get
        Set
            Me.calendar_Week__cFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallDisposition() As String
        Get
            Return Me.callDispositionField
        End Get
        Set
            Me.callDispositionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallDurationInSeconds() As System.Nullable(Of Integer)
        Get
            Return Me.callDurationInSecondsField
        End Get
        Set
            Me.callDurationInSecondsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CallDurationInSecondsSpecified() As Boolean
        Get
            Return Me.callDurationInSecondsFieldSpecified
        End Get
        Set
            Me.callDurationInSecondsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallObject() As String
        Get
            Return Me.callObjectField
        End Get
        Set
            Me.callObjectField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CallType() As String
        Get
            Return Me.callTypeField
        End Get
        Set
            Me.callTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Comment_Short__c() As String
        Get
            Return Me.comment_Short__cField
        End Get
        Set
            Me.comment_Short__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DB_Activity_Type__c() As String
        Get
            Return Me.dB_Activity_Type__cField
        End Get
        Set
            Me.dB_Activity_Type__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DurationInMinutes() As System.Nullable(Of Integer)
        Get
            Return Me.durationInMinutesField
        End Get
        Set
            Me.durationInMinutesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DurationInMinutesSpecified() As Boolean
        Get
            Return Me.durationInMinutesFieldSpecified
        End Get
        Set
            Me.durationInMinutesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EndDateTime() As System.Nullable(Of Date)
        Get
            Return Me.endDateTimeField
        End Get
        Set
            Me.endDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateTimeSpecified() As Boolean
        Get
            Return Me.endDateTimeFieldSpecified
        End Get
        Set
            Me.endDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAllDayEvent() As System.Nullable(Of Boolean)
        Get
            Return Me.isAllDayEventField
        End Get
        Set
            Me.isAllDayEventField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAllDayEventSpecified() As Boolean
        Get
            Return Me.isAllDayEventFieldSpecified
        End Get
        Set
            Me.isAllDayEventFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsClosed() As System.Nullable(Of Boolean)
        Get
            Return Me.isClosedField
        End Get
        Set
            Me.isClosedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClosedSpecified() As Boolean
        Get
            Return Me.isClosedFieldSpecified
        End Get
        Set
            Me.isClosedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsHighPriority() As System.Nullable(Of Boolean)
        Get
            Return Me.isHighPriorityField
        End Get
        Set
            Me.isHighPriorityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsHighPrioritySpecified() As Boolean
        Get
            Return Me.isHighPriorityFieldSpecified
        End Get
        Set
            Me.isHighPriorityFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsOwner__c() As System.Nullable(Of Double)
        Get
            Return Me.isOwner__cField
        End Get
        Set
            Me.isOwner__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsOwner__cSpecified() As Boolean
        Get
            Return Me.isOwner__cFieldSpecified
        End Get
        Set
            Me.isOwner__cFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReminderSet() As System.Nullable(Of Boolean)
        Get
            Return Me.isReminderSetField
        End Get
        Set
            Me.isReminderSetField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReminderSetSpecified() As Boolean
        Get
            Return Me.isReminderSetFieldSpecified
        End Get
        Set
            Me.isReminderSetFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsTask() As System.Nullable(Of Boolean)
        Get
            Return Me.isTaskField
        End Get
        Set
            Me.isTaskField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsTaskSpecified() As Boolean
        Get
            Return Me.isTaskFieldSpecified
        End Get
        Set
            Me.isTaskFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Location() As String
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryAccount() As Account
        Get
            Return Me.primaryAccountField
        End Get
        Set
            Me.primaryAccountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryAccountId() As String
        Get
            Return Me.primaryAccountIdField
        End Get
        Set
            Me.primaryAccountIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryWho() As Name
        Get
            Return Me.primaryWhoField
        End Get
        Set
            Me.primaryWhoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryWhoId() As String
        Get
            Return Me.primaryWhoIdField
        End Get
        Set
            Me.primaryWhoIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Priority() As String
        Get
            Return Me.priorityField
        End Get
        Set
            Me.priorityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReminderDateTime() As System.Nullable(Of Date)
        Get
            Return Me.reminderDateTimeField
        End Get
        Set
            Me.reminderDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReminderDateTimeSpecified() As Boolean
        Get
            Return Me.reminderDateTimeFieldSpecified
        End Get
        Set
            Me.reminderDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StartDateTime() As System.Nullable(Of Date)
        Get
            Return Me.startDateTimeField
        End Get
        Set
            Me.startDateTimeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateTimeSpecified() As Boolean
        Get
            Return Me.startDateTimeFieldSpecified
        End Get
        Set
            Me.startDateTimeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property What() As Name
        Get
            Return Me.whatField
        End Get
        Set
            Me.whatField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhatId() As String
        Get
            Return Me.whatIdField
        End Get
        Set
            Me.whatIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Who() As Name
        Get
            Return Me.whoField
        End Get
        Set
            Me.whoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WhoId() As String
        Get
            Return Me.whoIdField
        End Get
        Set
            Me.whoIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property extern_Id__c() As String
        Get
            Return Me.extern_Id__cField
        End Get
        Set
            Me.extern_Id__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property offer_number__c() As String
        Get
            Return Me.offer_number__cField
        End Get
        Set
            Me.offer_number__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property order_number__c() As String
        Get
            Return Me.order_number__cField
        End Get
        Set
            Me.order_number__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property testupdatefeld__c() As String
        Get
            Return Me.testupdatefeld__cField
        End Get
        Set
            Me.testupdatefeld__cField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zip_city_street__c() As String
        Get
            Return Me.zip_city_street__cField
        End Get
        Set
            Me.zip_city_street__cField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class EmailMessage
    Inherits sObject
    
    Private activityIdField As String
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private bccAddressField As String
    
    Private bccIdsField() As String
    
    Private ccAddressField As String
    
    Private ccIdsField() As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentIdsField() As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private emailMessageRelationsField As QueryResult
    
    Private fromAddressField As String
    
    Private fromNameField As String
    
    Private hasAttachmentField As System.Nullable(Of Boolean)
    
    Private hasAttachmentFieldSpecified As Boolean
    
    Private headersField As String
    
    Private htmlBodyField As String
    
    Private incomingField As System.Nullable(Of Boolean)
    
    Private incomingFieldSpecified As Boolean
    
    Private isClientManagedField As System.Nullable(Of Boolean)
    
    Private isClientManagedFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isExternallyVisibleField As System.Nullable(Of Boolean)
    
    Private isExternallyVisibleFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private messageDateField As System.Nullable(Of Date)
    
    Private messageDateFieldSpecified As Boolean
    
    Private messageIdentifierField As String
    
    Private parentField As [Case]
    
    Private parentIdField As String
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private replyToEmailMessageField As EmailMessage
    
    Private replyToEmailMessageIdField As String
    
    Private statusField As String
    
    Private subjectField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private textBodyField As String
    
    Private threadIdentifierField As String
    
    Private toAddressField As String
    
    Private toIdsField() As String
    
    Private validatedFromAddressField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityId() As String
        Get
            Return Me.activityIdField
        End Get
        Set
            Me.activityIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BccAddress() As String
        Get
            Return Me.bccAddressField
        End Get
        Set
            Me.bccAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("BccIds", IsNullable:=true)>  _
    Public Property BccIds() As String()
        Get
            Return Me.bccIdsField
        End Get
        Set
            Me.bccIdsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CcAddress() As String
        Get
            Return Me.ccAddressField
        End Get
        Set
            Me.ccAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("CcIds", IsNullable:=true)>  _
    Public Property CcIds() As String()
        Get
            Return Me.ccIdsField
        End Get
        Set
            Me.ccIdsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ContentDocumentIds", IsNullable:=true)>  _
    Public Property ContentDocumentIds() As String()
        Get
            Return Me.contentDocumentIdsField
        End Get
        Set
            Me.contentDocumentIdsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailMessageRelations() As QueryResult
        Get
            Return Me.emailMessageRelationsField
        End Get
        Set
            Me.emailMessageRelationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FromAddress() As String
        Get
            Return Me.fromAddressField
        End Get
        Set
            Me.fromAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FromName() As String
        Get
            Return Me.fromNameField
        End Get
        Set
            Me.fromNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasAttachment() As System.Nullable(Of Boolean)
        Get
            Return Me.hasAttachmentField
        End Get
        Set
            Me.hasAttachmentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasAttachmentSpecified() As Boolean
        Get
            Return Me.hasAttachmentFieldSpecified
        End Get
        Set
            Me.hasAttachmentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Headers() As String
        Get
            Return Me.headersField
        End Get
        Set
            Me.headersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HtmlBody() As String
        Get
            Return Me.htmlBodyField
        End Get
        Set
            Me.htmlBodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Incoming() As System.Nullable(Of Boolean)
        Get
            Return Me.incomingField
        End Get
        Set
            Me.incomingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IncomingSpecified() As Boolean
        Get
            Return Me.incomingFieldSpecified
        End Get
        Set
            Me.incomingFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsClientManaged() As System.Nullable(Of Boolean)
        Get
            Return Me.isClientManagedField
        End Get
        Set
            Me.isClientManagedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClientManagedSpecified() As Boolean
        Get
            Return Me.isClientManagedFieldSpecified
        End Get
        Set
            Me.isClientManagedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsExternallyVisible() As System.Nullable(Of Boolean)
        Get
            Return Me.isExternallyVisibleField
        End Get
        Set
            Me.isExternallyVisibleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsExternallyVisibleSpecified() As Boolean
        Get
            Return Me.isExternallyVisibleFieldSpecified
        End Get
        Set
            Me.isExternallyVisibleFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MessageDate() As System.Nullable(Of Date)
        Get
            Return Me.messageDateField
        End Get
        Set
            Me.messageDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MessageDateSpecified() As Boolean
        Get
            Return Me.messageDateFieldSpecified
        End Get
        Set
            Me.messageDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MessageIdentifier() As String
        Get
            Return Me.messageIdentifierField
        End Get
        Set
            Me.messageIdentifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As [Case]
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyToEmailMessage() As EmailMessage
        Get
            Return Me.replyToEmailMessageField
        End Get
        Set
            Me.replyToEmailMessageField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReplyToEmailMessageId() As String
        Get
            Return Me.replyToEmailMessageIdField
        End Get
        Set
            Me.replyToEmailMessageIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TextBody() As String
        Get
            Return Me.textBodyField
        End Get
        Set
            Me.textBodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ThreadIdentifier() As String
        Get
            Return Me.threadIdentifierField
        End Get
        Set
            Me.threadIdentifierField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ToAddress() As String
        Get
            Return Me.toAddressField
        End Get
        Set
            Me.toAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ToIds", IsNullable:=true)>  _
    Public Property ToIds() As String()
        Get
            Return Me.toIdsField
        End Get
        Set
            Me.toIdsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ValidatedFromAddress() As String
        Get
            Return Me.validatedFromAddressField
        End Get
        Set
            Me.validatedFromAddressField = value
        End Set
    End Property
End Class
