' Defines four data classes that carry records as XML, each deriving from sObject and mapped by
' XmlSerializer onto XML types in the namespace given in XmlTypeAttribute. Each class holds only
' private fields behind plain get/set properties, with no validation, constructors or logic, so
' whatever a caller stores is exactly what gets serialized. ChannelProgramMember points to a
' ChannelProgramLevel, and both point to a ChannelProgram. ChannelProgramLevelHistory and
' ChannelProgramLevelFeed each also reference a ChannelProgramLevel. Value-type members pair a
' nullable field with a Boolean Specified flag that decides whether the element is written. Option
' Strict Off lets implicit narrowing conversions and late binding compile here.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' SerializableAttribute allows runtime serialization of the private fields.
''' DebuggerStepThroughAttribute makes the debugger step over every property body. XmlTypeAttribute
''' gives no TypeName, so the XML type name is the class name itself, and renaming the class changes
''' what XmlSerializer reads and writes. DesignerCategoryAttribute("code") makes Visual Studio open
''' the file in the code editor rather than a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChannelProgramMember
    Inherits sObject
    
    ''' <summary>
    ''' XmlSerializer ignores these private fields and works only through the public properties
    ''' below. The XML element names come from the property names, because no ElementName is given,
    ''' so renaming a property changes the XML, while renaming a field only affects runtime
    ''' serialization.
    ''' </summary>
    Private createdByField As User
    
    ''' <summary>
    ''' CreatedById and CreatedBy are stored separately. Setting one never updates or clears the
    ''' other, so code that changes the id must also decide what to do with the User object it may
    ''' no longer match.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' The Nullable wrapper lets the field hold "no value", but Nothing alone does not keep the
    ''' element out of the XML. Whether the element appears at all depends on
    ''' createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' XmlSerializer treats the public Boolean CreatedDateSpecified as the switch for CreatedDate.
    ''' For example, CreatedDate set to a date with the flag False writes no element at all. The
    ''' flag True with CreatedDate Nothing writes an element marked xsi:nil. Both set writes the
    ''' date. When reading, the serializer sets the flag True once it finds the element.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' String members have no Specified flag. Because IsNullable is True, a CurrencyIsoCode left as
    ''' Nothing is still written as an element marked xsi:nil rather than left out, unlike the date
    ''' and Boolean members, which can be dropped through their flags.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' IsDeleted is written as the XML Boolean text true or false when present. The three states
    ''' are: absent (flag False), nil (flag True, value Nothing), or a value.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' XmlSerializer writes a referenced object inline as a nested element with all of its own
    ''' properties. It has no reference tracking, so an object graph that leads back to an object
    ''' already being written makes serialization fail.
    ''' </summary>
    Private levelField As ChannelProgramLevel
    
    ''' <summary>
    ''' LevelId is kept apart from Level. Assigning a new Level does not change LevelId, and the
    ''' other way round, so the two can disagree unless the caller sets both.
    ''' </summary>
    Private levelIdField As String
    
    Private nameField As String
    
    Private partnerField As Account
    
    ''' <summary>
    ''' PartnerId and Partner are an id-and-object pair with no link between their setters. Either,
    ''' both or neither may be filled in on a given record.
    ''' </summary>
    Private partnerIdField As String
    
    ''' <summary>
    ''' ProcessInstances and ProcessSteps are QueryResult objects, not lists. A Nothing value is
    ''' written as an element marked xsi:nil, so an unset one still takes up an element in the
    ''' output.
    ''' </summary>
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Program and ProgramId follow the same unlinked object-and-id pairing as Level and Partner.
    ''' ChannelProgramLevel carries the same pair, so two objects in one graph can name different
    ''' programs.
    ''' </summary>
    Private programField As ChannelProgram
    
    Private programIdField As String
    
    ''' <summary>
    ''' SystemModstamp follows the same Specified rule as CreatedDate and LastModifiedDate. It stays
    ''' out of the XML until SystemModstampSpecified is True, however the value is set.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' UserRecordAccess has no id partner. Like every reference-typed member, it is written as a
    ''' nil element when left as Nothing.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedBy]() As User
        Get
            Return Me.createdByField
        End Get
        Set
            ' The setter takes any value, Nothing included, without checks. A wrong or stale User
            ' is only noticed by whatever later reads the XML.
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedById]() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedDate]() As System.Nullable(Of Date)
        Get
            ' No DataType is given, so XmlSerializer writes this Date as xs:dateTime, with the
            ' time included. The zone suffix follows the value's Kind: Utc adds a trailing Z,
            ' Local adds the machine's offset, and Unspecified adds none.
            Return Me.createdDateField
        End Get
        Set
            ' Assigning CreatedDate leaves createdDateFieldSpecified untouched. Setting only the
            ' date, with the flag still at its default False, produces no CreatedDate element at
            ' all.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [CreatedDateSpecified]() As Boolean
        Get
            ' XmlIgnoreAttribute keeps the flag from being written as an element of its own.
            ' XmlSerializer still reads this getter by name to decide whether to emit CreatedDate.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' During deserialization the serializer calls this setter with True when a CreatedDate
            ' element is present. After reading, a False here means the element was absent, not
            ' that the date is unknown.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CurrencyIsoCode]() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [IsDeleted]() As System.Nullable(Of Boolean)
        Get
            ' A Nothing here after reading means either that IsDeleted was absent or that it
            ' arrived marked nil. IsDeletedSpecified tells those two cases apart.
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [IsDeletedSpecified]() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Like the other Specified setters, this only records the flag. It does not clear or
            ' set isDeletedField, so a stale value stays in the field while hidden from the XML.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastModifiedBy]() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastModifiedById]() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastModifiedDate]() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [LastModifiedDateSpecified]() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Level]() As ChannelProgramLevel
        Get
            Return Me.levelField
        End Get
        Set
            ' Replacing Level with a different ChannelProgramLevel leaves levelIdField holding the
            ' previous id.
            Me.levelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LevelId]() As String
        Get
            Return Me.levelIdField
        End Get
        Set
            ' LevelId is a plain string with no format check, and Nothing is written as a nil
            ' element.
            Me.levelIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Name]() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Here Name is a String property of the record. The History and Feed classes below use
            ' a class named Name as the type of CreatedBy.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Partner]() As Account
        Get
            Return Me.partnerField
        End Get
        Set
            Me.partnerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [PartnerId]() As String
        Get
            Return Me.partnerIdField
        End Get
        Set
            Me.partnerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ProcessInstances]() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            ' Storing Nothing here makes the ProcessInstances element appear as nil on output
            ' rather than vanish.
            Me.processInstancesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ProcessSteps]() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Program]() As ChannelProgram
        Get
            Return Me.programField
        End Get
        Set
            Me.programField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ProgramId]() As String
        Get
            Return Me.programIdField
        End Get
        Set
            ' ProgramId is written independently of Program, so a request can carry only the id,
            ' with Program left as nil.
            Me.programIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [SystemModstamp]() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [SystemModstampSpecified]() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Set SystemModstampSpecified to True alongside SystemModstamp whenever the value must
            ' reach the XML.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [UserRecordAccess]() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' The stored UserRecordAccess object is returned and replaced as a whole. No part of
            ' it is merged.
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChannelProgramLevel
    Inherits sObject
    
    ''' <summary>
    ''' Most members of ChannelProgramLevel are QueryResult-typed related collections. Each is
    ''' Nothing until code sets it or XML fills it, and with IsNullable True every unset one is
    ''' written as a nil element. An object built in code for sending therefore carries all of them
    ''' as nil elements unless they are assigned.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' ChannelProgramMembers holds a QueryResult, while ChannelProgramMember points back to a level
    ''' through its Level property. Nothing in these classes keeps the two directions consistent.
    ''' </summary>
    Private channelProgramMembersField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' CreatedBy here is a User, as on ChannelProgramMember. ChannelProgramLevelHistory and
    ''' ChannelProgramLevelFeed use the Name class for the same property.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Description is a plain string with no length or content check, and it is written as nil when
    ''' Nothing.
    ''' </summary>
    Private descriptionField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' IsDeleted on a level follows the same absent, nil or value rule as on ChannelProgramMember,
    ''' driven by isDeletedFieldSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' LastReferencedDate and LastViewedDate each carry their own Specified flag. Setting one flag
    ''' does not affect the other, so each date reaches the XML only when its own flag is True.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' LastViewedDate is also written as xs:dateTime, so its Kind decides the zone suffix just as
    ''' for CreatedDate.
    ''' </summary>
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private nameField As String
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Program is the same ChannelProgram type used on ChannelProgramMember. If one ChannelProgram
    ''' object is shared by several records, XmlSerializer writes a separate full copy of it under
    ''' each one.
    ''' </summary>
    Private programField As ChannelProgram
    
    Private programIdField As String
    
    ''' <summary>
    ''' Rank is an Integer held as Nullable. For example, Rank 3 with RankSpecified True writes a
    ''' Rank element with text 3, while Rank 3 with the flag False writes nothing. Reading that
    ''' element back gives Rank 3 and RankSpecified True.
    ''' </summary>
    Private rankField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' RankSpecified defaults to False for a new object, so a freshly built level sends no Rank
    ''' until the flag is set.
    ''' </summary>
    Private rankFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' UserRecordAccess here has the same type as on ChannelProgramMember, and the same
    ''' nil-when-Nothing output rule applies.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ActivityHistories]() As QueryResult
        Get
            Return Me.activityHistoriesField
        End Get
        Set
            Me.activityHistoriesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [AttachedContentDocuments]() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [AttachedContentNotes]() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Attachments]() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ChannelProgramMembers]() As QueryResult
        Get
            ' The getter returns whatever QueryResult was last stored or deserialized. It never
            ' fetches or builds a list of members.
            Return Me.channelProgramMembersField
        End Get
        Set
            Me.channelProgramMembersField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CombinedAttachments]() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ContentDocumentLinks]() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedBy]() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedById]() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedDate]() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [CreatedDateSpecified]() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CurrencyIsoCode]() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Description]() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Emails]() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [EventRelations]() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Events]() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set
            Me.eventsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [FeedSubscriptionsForEntity]() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Feeds]() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set
            Me.feedsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Histories]() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [IsDeleted]() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [IsDeletedSpecified]() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastModifiedBy]() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastModifiedById]() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastModifiedDate]() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [LastModifiedDateSpecified]() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastReferencedDate]() As System.Nullable(Of Date)
        Get
            ' LastReferencedDate is returned as stored. Check LastReferencedDateSpecified to learn
            ' whether the element was present when read.
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [LastReferencedDateSpecified]() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastViewedDate]() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [LastViewedDateSpecified]() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LookedUpFromActivities]() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Name]() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Notes]() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [NotesAndAttachments]() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [OpenActivities]() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ParentEntities]() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ProcessInstances]() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ProcessSteps]() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Program]() As ChannelProgram
        Get
            Return Me.programField
        End Get
        Set
            Me.programField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ProgramId]() As String
        Get
            Return Me.programIdField
        End Get
        Set
            Me.programIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Rank]() As System.Nullable(Of Integer)
        Get
            ' A Nothing Rank after reading can come from a missing element or a nil one.
            ' RankSpecified separates the two.
            Return Me.rankField
        End Get
        Set
            Me.rankField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [RankSpecified]() As Boolean
        Get
            Return Me.rankFieldSpecified
        End Get
        Set
            ' Changing RankSpecified alone toggles whether Rank is written while leaving the
            ' stored number as it was.
            Me.rankFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [SystemModstamp]() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [SystemModstampSpecified]() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [TaskRelations]() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set
            Me.taskRelationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Tasks]() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [TopicAssignments]() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            ' TopicAssignments, like the other collections, is only a holder, and setting it runs
            ' no further logic.
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [UserRecordAccess]() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChannelProgramLevelHistory
    Inherits sObject
    
    ''' <summary>
    ''' ChannelProgramLevelHistory has no LastModified or SystemModstamp members. Its dates are
    ''' CreatedDate alone, governed by its Specified flag. ChannelProgramLevel and
    ''' ChannelProgramLevelId form an unlinked object-and-id pair pointing at the level whose change
    ''' the record describes.
    ''' </summary>
    Private channelProgramLevelField As ChannelProgramLevel
    
    Private channelProgramLevelIdField As String
    
    ''' <summary>
    ''' CreatedBy on this class is typed Name rather than User, so code that handles both record
    ''' kinds cannot assign one CreatedBy to the other without converting.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Field is a string naming which member of the level changed. NewValue and OldValue hold its
    ''' values after and before the change.
    ''' </summary>
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' NewValue is typed Object, so XmlSerializer writes it with an xsi:type attribute naming the
    ''' runtime type and uses that attribute to choose the type when reading. A runtime type the
    ''' serializer was not told about cannot be written.
    ''' </summary>
    Private newValueField As Object
    
    ''' <summary>
    ''' OldValue follows the same Object handling as NewValue. The two are independent, and one may
    ''' be Nothing while the other holds a value.
    ''' </summary>
    Private oldValueField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ChannelProgramLevel]() As ChannelProgramLevel
        Get
            Return Me.channelProgramLevelField
        End Get
        Set
            Me.channelProgramLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ChannelProgramLevelId]() As String
        Get
            Return Me.channelProgramLevelIdField
        End Get
        Set
            Me.channelProgramLevelIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedBy]() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedById]() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedDate]() As System.Nullable(Of Date)
        Get
            ' CreatedDate on a history record is written only when CreatedDateSpecified is True,
            ' even if a date is stored.
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [CreatedDateSpecified]() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Field]() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [IsDeleted]() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [IsDeletedSpecified]() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [NewValue]() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            ' Assigning a value of a different runtime type changes the xsi:type written, so the
            ' same element can carry text, numbers or dates from one record to the next.
            Me.newValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [OldValue]() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ChannelProgramLevelFeed
    Inherits sObject
    
    ''' <summary>
    ''' ChannelProgramLevelFeed stores a feed entry attached to a level. Parent and ParentId form
    ''' the unlinked object-and-id pair, and its own related items sit in QueryResult members.
    ''' Counts, flags and dates each use a Nullable value plus a Specified flag, and strings are
    ''' written as nil when Nothing.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' CommentCount and LikeCount are Nullable integers that are written only while their Specified
    ''' flags are True. A count of 0 with the flag True is sent as 0, while the flag False sends
    ''' nothing.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' CreatedBy and InsertedBy are both of type Name, each with its own id string. None of the
    ''' four setters changes any of the others.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' InsertedBy and CreatedBy may refer to different objects on the same entry. Nothing here
    ''' compares them or copies one into the other.
    ''' </summary>
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsRichText is stored apart from Body, so setting Body does not mark the text as rich or
    ''' plain, and the caller must set both.
    ''' </summary>
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' LinkUrl is a plain string with no format check, and it is written as nil when Nothing.
    ''' </summary>
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' Parent is typed ChannelProgramLevel, the same type ChannelProgramLevelHistory points at.
    ''' Writing a feed entry with Parent set nests the whole level, including its own collections,
    ''' inside the entry.
    ''' </summary>
    Private parentField As ChannelProgramLevel
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    ''' <summary>
    ''' The brackets on the Type property let a word that VB reserves as a keyword serve as its
    ''' name. XmlSerializer still uses the bare text Type as the element name.
    ''' </summary>
    Private typeField As String
    
    Private visibilityField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Body]() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CommentCount]() As System.Nullable(Of Integer)
        Get
            ' CommentCount is returned as stored. It is not computed from FeedComments, and the
            ' two can disagree.
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [CommentCountSpecified]() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedBy]() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedById]() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [CreatedDate]() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [CreatedDateSpecified]() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [FeedAttachments]() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [FeedComments]() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [FeedLikes]() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [FeedSignals]() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [FeedTrackedChanges]() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [InsertedBy]() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [InsertedById]() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [IsDeleted]() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [IsDeletedSpecified]() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [IsRichText]() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [IsRichTextSpecified]() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LastModifiedDate]() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [LastModifiedDateSpecified]() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LikeCount]() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set
            ' LikeCount is set independently of FeedLikes, and no count is derived from the
            ' collection.
            Me.likeCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [LikeCountSpecified]() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [LinkUrl]() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [NetworkScope]() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Parent]() As ChannelProgramLevel
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [ParentId]() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [RelatedRecordId]() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [SystemModstamp]() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property [SystemModstampSpecified]() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Title]() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            ' Type and Visibility are free strings. No allowed set of values is enforced on either
            ' one.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Visibility]() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            ' Visibility is stored as given, and a Nothing value goes out as a nil element.
            Me.visibilityField = value
        End Set
    End Property
End Class
