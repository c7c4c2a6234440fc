' Carries one record of a custom template object between .NET code and the XML of a SOAP message,
' with XmlSerializer reading and writing the public properties declared here. Every property
' passes straight through to one private field, with no validation, conversion or change
' notification. Each Date, Boolean and Double member is Nullable and paired with an XmlIgnore'd
' Specified flag that the serializer checks before writing it. String, related-record and
' QueryResult members have no flag, so whether they appear in the output depends only on whether
' they are Nothing.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlType puts this type's child elements in the namespace it names, so elements read back must
''' carry that same namespace to be matched to these properties. Serializable lets runtime
''' formatters copy the private fields. DebuggerStepThrough makes the debugger step over every
''' accessor body below. DesignerCategory code keeps Visual Studio from trying to open the class in
''' a visual designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class TemplateVizArt__Template__c
    Inherits sObject
    
    ''' <summary>
    ''' Starts as Nothing, like every reference-typed field here. Because of the IsNullable mapping
    ''' on AttachedContentDocuments, an unset value is still written, as an empty element marked
    ''' xsi:nil="true", rather than being left out.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    ''' <summary>
    ''' Holds a child collection as a QueryResult. Nothing here fills it, pages through it or checks
    ''' it against the other child collections; it keeps only whatever object was last assigned or
    ''' deserialized.
    ''' </summary>
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' Kept apart from attachmentsField and notesAndAttachmentsField. Each is filled only from its
    ''' own element, so one being set says nothing about the others.
    ''' </summary>
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' Holds the related User object, separately from createdByIdField. The two are never
    ''' synchronized, so assigning one leaves the other unchanged and they can disagree.
    ''' </summary>
    Private createdByField As User
    
    ''' <summary>
    ''' Plain String with no length or format check; whatever text is stored is written verbatim as
    ''' the CreatedById element, and Nothing becomes a nil element.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so the field can hold "no value" without a sentinel date. On its own it does not
    ''' decide whether the element is written; createdDateFieldSpecified does.
    ''' </summary>
    Private createdDateField As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False, which makes the serializer skip the CreatedDate element whatever
    ''' createdDateField holds. Assigning CreatedDate does not change this flag, so callers must set
    ''' both.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as free text; no check is made here that it names a real currency code.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    ''' <summary>
    ''' Three-way value: Nothing, True or False. Together with isDeletedFieldSpecified it gives four
    ''' stored combinations, of which only the flag-True ones reach the XML.
    ''' </summary>
    Private isDeletedField As Global.System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' False until the serializer reads an IsDeleted element or a caller sets IsDeletedSpecified.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Independent of lastModifiedByIdField, in the same way as createdByField and
    ''' createdByIdField.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' Same Nullable-plus-flag pairing as createdDateField; lastModifiedDateFieldSpecified gates
    ''' whether it is emitted.
    ''' </summary>
    Private lastModifiedDateField As Global.System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with lastReferencedDateFieldSpecified; with that flag left False, a stored date is
    ''' kept in memory but never serialized.
    ''' </summary>
    Private lastReferencedDateField As Global.System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with lastViewedDateFieldSpecified, following the same rule as the other date fields.
    ''' </summary>
    Private lastViewedDateField As Global.System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Backs the String property Name. It is unrelated to the Name type used by ownerField.
    ''' </summary>
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Its type is Name, a separate type from the String Name property of this class. It is never
    ''' derived from or checked against ownerIdField.
    ''' </summary>
    Private ownerField As Name
    
    ''' <summary>
    ''' Only text is stored; nothing here looks up or validates the record it refers to.
    ''' </summary>
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private sharesField As QueryResult
    
    ''' <summary>
    ''' Another Nullable date, gated by systemModstampFieldSpecified; leaving that flag False keeps
    ''' it out of the output.
    ''' </summary>
    Private systemModstampField As Global.System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    ''' <summary>
    ''' Nullable Boolean paired with templateVizArt__Allow_Override__cFieldSpecified. A stored False
    ''' is different from Nothing, but neither is written while the flag is False.
    ''' </summary>
    Private templateVizArt__Allow_Override__cField As Global.System.Nullable(Of Boolean)
    
    Private templateVizArt__Allow_Override__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Uses the name spelled exactly as it stands; the matching property and Specified flag must
    ''' keep this exact spelling for the serializer to pair them.
    ''' </summary>
    Private templateVizArt__Archive_Overriden_Templates__cField As Global.System.Nullable(Of Boolean)
    
    Private templateVizArt__Archive_Overriden_Templates__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' One of several String members held as raw text; this class never interprets or cross-checks
    ''' their contents.
    ''' </summary>
    Private templateVizArt__Attachment_Id_Field__cField As String
    
    Private templateVizArt__Attachment_Name_Field__cField As String
    
    Private templateVizArt__Attachment_Object__cField As String
    
    Private templateVizArt__Category__cField As String
    
    ''' <summary>
    ''' Held as a single String. Nothing here splits it into separate ids or checks how many it
    ''' holds.
    ''' </summary>
    Private templateVizArt__Default_Root_Ids__cField As String
    
    Private templateVizArt__Deployment_Status__cField As String
    
    Private templateVizArt__Description__cField As String
    
    Private templateVizArt__Email_Attachment_Name__cField As String
    
    Private templateVizArt__Email_Template__cField As String
    
    ''' <summary>
    ''' Nullable Boolean gated by templateVizArt__Etiquette__cFieldSpecified, in the same way as the
    ''' other Boolean members.
    ''' </summary>
    Private templateVizArt__Etiquette__cField As Global.System.Nullable(Of Boolean)
    
    Private templateVizArt__Etiquette__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Header and footer text members are plain Strings. No length limit, escaping or markup check
    ''' is applied beyond the XML escaping the serializer does on output.
    ''' </summary>
    Private templateVizArt__First_Page_Footer__cField As String
    
    Private templateVizArt__First_Page_Header__cField As String
    
    Private templateVizArt__Footer__cField As String
    
    Private templateVizArt__Format_Icon__cField As String
    
    Private templateVizArt__Format__cField As String
    
    Private templateVizArt__Header__cField As String
    
    ''' <summary>
    ''' Nullable Double with no range check. Negative values, zero or NaN are stored and, once the
    ''' flag is True, written exactly as held.
    ''' </summary>
    Private templateVizArt__Label_Border__cField As Global.System.Nullable(Of Double)
    
    ''' <summary>
    ''' Must be set True before TemplateVizArt__Label_Border__c appears in the output;
    ''' deserialization sets it when the element is present.
    ''' </summary>
    Private templateVizArt__Label_Border__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' The label size and margin values are each a separate Nullable Double with its own flag.
    ''' Nothing here relates them to one another or to the page margins.
    ''' </summary>
    Private templateVizArt__Label_Height__cField As Global.System.Nullable(Of Double)
    
    Private templateVizArt__Label_Height__cFieldSpecified As Boolean
    
    Private templateVizArt__Label_Margin__cField As Global.System.Nullable(Of Double)
    
    Private templateVizArt__Label_Margin__cFieldSpecified As Boolean
    
    Private templateVizArt__Label_Width__cField As Global.System.Nullable(Of Double)
    
    Private templateVizArt__Label_Width__cFieldSpecified As Boolean
    
    Private templateVizArt__Language__cField As String
    
    ''' <summary>
    ''' The four page margins are independent Nullable Doubles. Setting one does not affect the
    ''' others, and each needs its own Specified flag turned on to be written.
    ''' </summary>
    Private templateVizArt__Margin_Bottom__cField As Global.System.Nullable(Of Double)
    
    Private templateVizArt__Margin_Bottom__cFieldSpecified As Boolean
    
    Private templateVizArt__Margin_Left__cField As Global.System.Nullable(Of Double)
    
    Private templateVizArt__Margin_Left__cFieldSpecified As Boolean
    
    Private templateVizArt__Margin_Right__cField As Global.System.Nullable(Of Double)
    
    Private templateVizArt__Margin_Right__cFieldSpecified As Boolean
    
    Private templateVizArt__Margin_Top__cField As Global.System.Nullable(Of Double)
    
    Private templateVizArt__Margin_Top__cFieldSpecified As Boolean
    
    Private templateVizArt__Name_Field__cField As String
    
    ''' <summary>
    ''' Held as a String, so nothing here checks that it is numeric. Any arithmetic on it needs the
    ''' caller to parse it and handle text that does not convert.
    ''' </summary>
    Private templateVizArt__Number_Of_Etiquettes__cField As String
    
    Private templateVizArt__Object__cField As String
    
    ''' <summary>
    ''' Nullable Boolean gated by its Specified companion in the next field.
    ''' </summary>
    Private templateVizArt__PageBreak_for_every_Record__cField As Global.System.Nullable(Of Boolean)
    
    Private templateVizArt__PageBreak_for_every_Record__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text; no list of allowed sizes or orientations is enforced here.
    ''' </summary>
    Private templateVizArt__Page_Size__cField As String
    
    Private templateVizArt__Print_Orientation__cField As String
    
    Private templateVizArt__Style_Sheet__cField As String
    
    Private templateVizArt__Subcategory__cField As String
    
    ''' <summary>
    ''' Kept as one String; any list inside it is not parsed here.
    ''' </summary>
    Private templateVizArt__Suitable_Formats__cField As String
    
    Private templateVizArt__Task_Id_Field__cField As String
    
    Private templateVizArt__Task_Related_To_Field__cField As String
    
    ''' <summary>
    ''' Holds the reference as text. It sits beside templateVizArt__Template_Data_Source__rField and
    ''' is never filled from it or compared with it.
    ''' </summary>
    Private templateVizArt__Template_Data_Source__cField As String
    
    ''' <summary>
    ''' Holds the related data-source record as a full object. It can be Nothing while the id string
    ''' is set, or the reverse, depending on what was assigned or received.
    ''' </summary>
    Private templateVizArt__Template_Data_Source__rField As TemplateVizArt__Template_Data_Source__c
    
    ''' <summary>
    ''' Child collection of template parts held as a QueryResult. It is independent of any other
    ''' collection on this record.
    ''' </summary>
    Private templateVizArt__Template_Parts__rField As QueryResult
    
    ''' <summary>
    ''' Stored as given; nothing here enforces uniqueness or format.
    ''' </summary>
    Private templateVizArt__Unique_Name__cField As String
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Holds a UserRecordAccess object serialized as a nested element. It is Nothing unless set or
    ''' received.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Get and Set touch only attachedContentDocumentsField, so a value assigned here is returned
    ''' as the same reference and written as-is. IsNullable:=true makes Nothing serialize as a nil
    ''' element and a nil element deserialize back to Nothing.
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
    
    ''' <summary>
    ''' Same pass-through pattern. Assigning Nothing here still produces a CombinedAttachments
    ''' element in the output, marked nil.
    ''' </summary>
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
    
    ''' <summary>
    ''' Serialized as a nested User element. Setting it does not change CreatedById, and setting
    ''' CreatedById does not load it.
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
    ''' Assigning a Date here does not set CreatedDateSpecified. For example, with CreatedDate
    ''' holding a date and the flag still False, no CreatedDate element is written at all. The Kind
    ''' of the stored Date decides the zone suffix on output: Utc is written with Z, Local with the
    ''' machine's offset, Unspecified with none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As Global.System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with CreatedDate
    ''' only because its name is that property's name plus Specified, so renaming either one breaks
    ''' the pairing silently.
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
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The XML written depends on both this value and IsDeletedSpecified. With the flag False
    ''' nothing is written. With the flag True and a value of False, the element holds false. With
    ''' the flag True and the value Nothing, the element is written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When reading, the serializer sets this to True if an IsDeleted element is present. Callers
    ''' can therefore tell a missing element (False) from one that was present but nil (True with
    ''' IsDeleted Nothing).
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
    ''' Stores only the object reference given; it is not copied or checked against
    ''' LastModifiedById.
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
    ''' Same Nullable-plus-Specified rule as CreatedDate. Setting a new date without
    ''' LastModifiedDateSpecified True leaves it out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As Global.System.Nullable(Of Date)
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
    ''' Gated by LastReferencedDateSpecified just below; the value alone never causes an element to
    ''' be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As Global.System.Nullable(Of Date)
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
    
    ''' <summary>
    ''' Gated by LastViewedDateSpecified; a deserialized record that lacked the element leaves this
    ''' Nothing and the flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As Global.System.Nullable(Of Date)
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
    ''' Returns the String held in nameField. It has no link to the Name type used by Owner.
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
    ''' Serialized as a nested element of type Name. It is kept separately from OwnerId, so the two
    ''' may point at different records if assigned inconsistently.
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
    ''' Writes the id text exactly as stored; Nothing yields a nil OwnerId element.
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
    ''' Same gating as the other dates. For example, SystemModstamp holding a value with
    ''' SystemModstampSpecified False is dropped from the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Global.System.Nullable(Of Date)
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
    
    ''' <summary>
    ''' Assigning True here has no effect on the XML until
    ''' TemplateVizArt__Allow_Override__cSpecified is also True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Allow_Override__c() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.templateVizArt__Allow_Override__cField
        End Get
        Set
            Me.templateVizArt__Allow_Override__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The name must stay exactly the companion property name plus Specified; that exact match is
    ''' how the serializer finds it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Allow_Override__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Allow_Override__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Allow_Override__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Boolean gated by the Specified property that follows, following the same
    ''' three-outcome rule as IsDeleted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Archive_Overriden_Templates__c() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.templateVizArt__Archive_Overriden_Templates__cField
        End Get
        Set
            Me.templateVizArt__Archive_Overriden_Templates__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Archive_Overriden_Templates__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Archive_Overriden_Templates__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Archive_Overriden_Templates__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Attachment_Id_Field__c() As String
        Get
            Return Me.templateVizArt__Attachment_Id_Field__cField
        End Get
        Set
            Me.templateVizArt__Attachment_Id_Field__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Attachment_Name_Field__c() As String
        Get
            Return Me.templateVizArt__Attachment_Name_Field__cField
        End Get
        Set
            Me.templateVizArt__Attachment_Name_Field__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Attachment_Object__c() As String
        Get
            Return Me.templateVizArt__Attachment_Object__cField
        End Get
        Set
            Me.templateVizArt__Attachment_Object__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Category__c() As String
        Get
            Return Me.templateVizArt__Category__cField
        End Get
        Set
            Me.templateVizArt__Category__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The whole String is written in one element; any separators inside it pass through untouched.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Default_Root_Ids__c() As String
        Get
            Return Me.templateVizArt__Default_Root_Ids__cField
        End Get
        Set
            Me.templateVizArt__Default_Root_Ids__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Deployment_Status__c() As String
        Get
            Return Me.templateVizArt__Deployment_Status__cField
        End Get
        Set
            Me.templateVizArt__Deployment_Status__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Description__c() As String
        Get
            Return Me.templateVizArt__Description__cField
        End Get
        Set
            Me.templateVizArt__Description__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Email_Attachment_Name__c() As String
        Get
            Return Me.templateVizArt__Email_Attachment_Name__cField
        End Get
        Set
            Me.templateVizArt__Email_Attachment_Name__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Email_Template__c() As String
        Get
            Return Me.templateVizArt__Email_Template__cField
        End Get
        Set
            Me.templateVizArt__Email_Template__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gated by TemplateVizArt__Etiquette__cSpecified. A received record with the element present
    ''' but nil ends up with this Nothing and the flag True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Etiquette__c() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.templateVizArt__Etiquette__cField
        End Get
        Set
            Me.templateVizArt__Etiquette__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Etiquette__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Etiquette__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Etiquette__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__First_Page_Footer__c() As String
        Get
            Return Me.templateVizArt__First_Page_Footer__cField
        End Get
        Set
            Me.templateVizArt__First_Page_Footer__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__First_Page_Header__c() As String
        Get
            Return Me.templateVizArt__First_Page_Header__cField
        End Get
        Set
            Me.templateVizArt__First_Page_Header__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Footer__c() As String
        Get
            Return Me.templateVizArt__Footer__cField
        End Get
        Set
            Me.templateVizArt__Footer__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Format_Icon__c() As String
        Get
            Return Me.templateVizArt__Format_Icon__cField
        End Get
        Set
            Me.templateVizArt__Format_Icon__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Format__c() As String
        Get
            Return Me.templateVizArt__Format__cField
        End Get
        Set
            Me.templateVizArt__Format__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Header__c() As String
        Get
            Return Me.templateVizArt__Header__cField
        End Get
        Set
            Me.templateVizArt__Header__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Pass-through Nullable Double. No unit conversion or rounding happens in this accessor.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Label_Border__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Label_Border__cField
        End Get
        Set
            Me.templateVizArt__Label_Border__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Label_Border__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Label_Border__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Label_Border__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Label height, width and margin each have their own Specified flag, so sending one of them
    ''' does not cause the others to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Label_Height__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Label_Height__cField
        End Get
        Set
            Me.templateVizArt__Label_Height__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Label_Height__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Label_Height__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Label_Height__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Label_Margin__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Label_Margin__cField
        End Get
        Set
            Me.templateVizArt__Label_Margin__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Label_Margin__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Label_Margin__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Label_Margin__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Label_Width__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Label_Width__cField
        End Get
        Set
            Me.templateVizArt__Label_Width__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Label_Width__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Label_Width__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Label_Width__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Language__c() As String
        Get
            Return Me.templateVizArt__Language__cField
        End Get
        Set
            Me.templateVizArt__Language__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' For example, setting this to 0.5 with TemplateVizArt__Margin_Bottom__cSpecified True writes
    ''' an element holding 0.5. The same value with the flag False writes nothing, and Nothing with
    ''' the flag True writes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Margin_Bottom__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Margin_Bottom__cField
        End Get
        Set
            Me.templateVizArt__Margin_Bottom__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Margin_Bottom__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Margin_Bottom__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Margin_Bottom__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of the other margins; each of the four needs its own flag set to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Margin_Left__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Margin_Left__cField
        End Get
        Set
            Me.templateVizArt__Margin_Left__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Margin_Left__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Margin_Left__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Margin_Left__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Margin_Right__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Margin_Right__cField
        End Get
        Set
            Me.templateVizArt__Margin_Right__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Margin_Right__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Margin_Right__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Margin_Right__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Margin_Top__c() As Global.System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Margin_Top__cField
        End Get
        Set
            Me.templateVizArt__Margin_Top__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Margin_Top__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Margin_Top__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Margin_Top__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Name_Field__c() As String
        Get
            Return Me.templateVizArt__Name_Field__cField
        End Get
        Set
            Me.templateVizArt__Name_Field__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored text unchanged. Callers that need a count must convert it themselves,
    ''' including handling Nothing and non-numeric text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Number_Of_Etiquettes__c() As String
        Get
            Return Me.templateVizArt__Number_Of_Etiquettes__cField
        End Get
        Set
            Me.templateVizArt__Number_Of_Etiquettes__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Object__c() As String
        Get
            Return Me.templateVizArt__Object__cField
        End Get
        Set
            Me.templateVizArt__Object__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gated by TemplateVizArt__PageBreak_for_every_Record__cSpecified, following the same rule as
    ''' the other Nullable Booleans.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__PageBreak_for_every_Record__c() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.templateVizArt__PageBreak_for_every_Record__cField
        End Get
        Set
            Me.templateVizArt__PageBreak_for_every_Record__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__PageBreak_for_every_Record__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__PageBreak_for_every_Record__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__PageBreak_for_every_Record__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text String. Whatever value is assigned is sent, with no check against allowed sizes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Page_Size__c() As String
        Get
            Return Me.templateVizArt__Page_Size__cField
        End Get
        Set
            Me.templateVizArt__Page_Size__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Print_Orientation__c() As String
        Get
            Return Me.templateVizArt__Print_Orientation__cField
        End Get
        Set
            Me.templateVizArt__Print_Orientation__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Style_Sheet__c() As String
        Get
            Return Me.templateVizArt__Style_Sheet__cField
        End Get
        Set
            Me.templateVizArt__Style_Sheet__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Subcategory__c() As String
        Get
            Return Me.templateVizArt__Subcategory__cField
        End Get
        Set
            Me.templateVizArt__Subcategory__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Suitable_Formats__c() As String
        Get
            Return Me.templateVizArt__Suitable_Formats__cField
        End Get
        Set
            Me.templateVizArt__Suitable_Formats__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Task_Id_Field__c() As String
        Get
            Return Me.templateVizArt__Task_Id_Field__cField
        End Get
        Set
            Me.templateVizArt__Task_Id_Field__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Task_Related_To_Field__c() As String
        Get
            Return Me.templateVizArt__Task_Related_To_Field__cField
        End Get
        Set
            Me.templateVizArt__Task_Related_To_Field__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds only the reference text. Changing it does not clear or reload
    ''' TemplateVizArt__Template_Data_Source__r, so a stale related object can stay attached.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Data_Source__c() As String
        Get
            Return Me.templateVizArt__Template_Data_Source__cField
        End Get
        Set
            Me.templateVizArt__Template_Data_Source__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as a nested element of the data-source type. Assigning an object here does not
    ''' copy its id into TemplateVizArt__Template_Data_Source__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Data_Source__r() As TemplateVizArt__Template_Data_Source__c
        Get
            Return Me.templateVizArt__Template_Data_Source__rField
        End Get
        Set
            Me.templateVizArt__Template_Data_Source__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored QueryResult unchanged. No paging or loading of further parts happens in
    ''' this accessor.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Parts__r() As QueryResult
        Get
            Return Me.templateVizArt__Template_Parts__rField
        End Get
        Set
            Me.templateVizArt__Template_Parts__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and sent as given; uniqueness is not checked in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Unique_Name__c() As String
        Get
            Return Me.templateVizArt__Unique_Name__cField
        End Get
        Set
            Me.templateVizArt__Unique_Name__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same pass-through and nil-on-Nothing rule as the other QueryResult properties.
    ''' </summary>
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
    ''' The property shares its name with its type. It is serialized as a nested element, or as nil
    ''' when Nothing.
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
