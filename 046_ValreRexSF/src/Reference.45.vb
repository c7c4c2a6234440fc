
''' <summary>
''' Four XML-serializable record classes, all derived from sObject and placed by XmlTypeAttribute in
''' one enterprise sObject SOAP namespace, so XmlSerializer reads and writes each one under its own
''' class name. Each class has private backing fields behind plain get/set properties, with no
''' validation and no syncing between fields. XmlSerializer fills the setters when reading and reads
''' the getters when writing. Reference-typed properties carry IsNullable:=true, so Nothing is
''' written as an xsi:nil element rather than left out. Each Nullable value property has an
''' XmlIgnore'd ...Specified flag that controls whether its element is written. EmailTemplate links
''' to Folder, which is declared further down.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EntitySubscription
    Inherits sObject
    
    ''' <summary>
    ''' Object form of the creator link. Its key is stored separately in createdByIdField, and
    ''' neither setter updates the other, so the two can disagree if a caller sets only one.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable, so when no CreatedDate element was read the property returns Nothing rather than
    ''' Date.MinValue, and callers must test HasValue before using .Value.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Stays False until a caller sets it or XmlSerializer reads a CreatedDate element. While it is
    ''' False the date is not written, whatever value it holds.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three states are possible: Nothing, True or False. Only the companion flag below decides
    ''' whether any of them reaches the XML.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Linked record kept as an object. Its key is held apart in networkIdField and is not derived
    ''' from it.
    ''' </summary>
    Private networkField As Network
    
    Private networkIdField As String
    
    ''' <summary>
    ''' Typed as Name, the same type as createdByField, while the subscriber link below uses User.
    ''' Code that handles these links must treat them as different types.
    ''' </summary>
    Private parentField As Name
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Subscriber object. SubscriberId is held separately and is not kept in step with it.
    ''' </summary>
    Private subscriberField As User
    
    Private subscriberIdField As String
    
    ''' <summary>
    ''' With IsNullable:=true, a Nothing CreatedBy is still written as an element marked
    ''' xsi:nil="true" instead of being omitted. The element name comes from the property name
    ''' because no ElementName is given, so renaming the property changes the XML contract.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string key for the creator. No format check is made here, so any text, including an
    ''' empty string, is stored and written as given.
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
    ''' If CreatedDate holds a date but CreatedDateSpecified is False, no element is written.
    ''' Setting the flag to True writes the date. Setting the flag to True with CreatedDate =
    ''' Nothing writes an element marked xsi:nil.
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
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer pairs it with CreatedDate by
    ''' the "Specified" name suffix, so renaming either property breaks the pairing.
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
    ''' If IsDeleted = False but IsDeletedSpecified is still False, nothing is written. A caller
    ''' that wants an explicit False sent must also set the flag.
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
    ''' Set by XmlSerializer when an IsDeleted element is read. It lets a reader tell a missing
    ''' value apart from one that was present.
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
    ''' Setting this object does not fill NetworkId. Callers that need both must assign both.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set
            Me.networkField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns exactly what was last stored. No lookup by ParentId takes place.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Name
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
    
    ''' <summary>
    ''' Typed as User. Assigning it leaves SubscriberId untouched, and SubscriberId can be sent on
    ''' its own while this stays Nothing, which writes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subscriber() As User
        Get
            Return Me.subscriberField
        End Get
        Set
            Me.subscriberField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last property of EntitySubscription. Like the other reference-typed properties it is written
    ''' as xsi:nil when Nothing, so an unset key still appears in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SubscriberId() As String
        Get
            Return Me.subscriberIdField
        End Get
        Set
            Me.subscriberIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Display and behaviour settings record made almost entirely of strings: colours, fonts, image
''' values and flow names are stored and written verbatim, with no parsing. Five Nullable Boolean
''' switches each have a ...Specified flag. DebuggerStepThrough makes the debugger step over these
''' accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EmbeddedServiceDetail
    Inherits sObject
    
    Private avatarImgField As String
    
    Private cancelApptBookingFlowNameField As String
    
    ''' <summary>
    ''' The colour is kept as free text. No check ensures it is a valid colour value before it is
    ''' written.
    ''' </summary>
    Private contrastInvertedColorField As String
    
    Private contrastPrimaryColorField As String
    
    Private customPrechatComponentField As String
    
    ''' <summary>
    ''' Key kept as a string, separate from whatever identifier the sObject base carries.
    ''' </summary>
    Private durableIdField As String
    
    Private fieldServiceConfirmCardImgField As String
    
    Private fieldServiceHomeImgField As String
    
    Private fieldServiceLogoImgField As String
    
    Private flowDeveloperNameField As String
    
    Private fontField As String
    
    ''' <summary>
    ''' A string rather than a number, so values such as "12" and "12px" are both stored unchanged
    ''' and no unit is enforced.
    ''' </summary>
    Private fontSizeField As String
    
    Private headerBackgroundImgField As String
    
    ''' <summary>
    ''' Nullable so an unread switch returns Nothing, which is distinct from an explicit False.
    ''' </summary>
    Private isFieldServiceEnabledField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Gates the IsFieldServiceEnabled element. While it is False that element is not written.
    ''' </summary>
    Private isFieldServiceEnabledFieldSpecified As Boolean
    
    Private isLiveAgentEnabledField As System.Nullable(Of Boolean)
    
    Private isLiveAgentEnabledFieldSpecified As Boolean
    
    Private isPrechatEnabledField As System.Nullable(Of Boolean)
    
    Private isPrechatEnabledFieldSpecified As Boolean
    
    Private modifyApptBookingFlowNameField As String
    
    Private navBarColorField As String
    
    Private prechatBackgroundImgField As String
    
    Private primaryColorField As String
    
    Private secondaryColorField As String
    
    ''' <summary>
    ''' Same three-state pattern as the other switches. The value alone never causes an element to
    ''' be written.
    ''' </summary>
    Private shouldShowExistingAppointmentField As System.Nullable(Of Boolean)
    
    Private shouldShowExistingAppointmentFieldSpecified As Boolean
    
    Private shouldShowNewAppointmentField As System.Nullable(Of Boolean)
    
    Private shouldShowNewAppointmentFieldSpecified As Boolean
    
    Private siteField As String
    
    Private smallCompanyLogoImgField As String
    
    Private waitingStateBackgroundImgField As String
    
    ''' <summary>
    ''' An unset image string is written as an xsi:nil element, because IsNullable:=true applies
    ''' even to Nothing strings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AvatarImg() As String
        Get
            Return Me.avatarImgField
        End Get
        Set
            Me.avatarImgField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Flow name stored as plain text. Nothing here checks that such a flow exists.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CancelApptBookingFlowName() As String
        Get
            Return Me.cancelApptBookingFlowNameField
        End Get
        Set
            Me.cancelApptBookingFlowNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContrastInvertedColor() As String
        Get
            Return Me.contrastInvertedColorField
        End Get
        Set
            Me.contrastInvertedColorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContrastPrimaryColor() As String
        Get
            Return Me.contrastPrimaryColorField
        End Get
        Set
            Me.contrastPrimaryColorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomPrechatComponent() As String
        Get
            Return Me.customPrechatComponentField
        End Get
        Set
            Me.customPrechatComponentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Read and written like any other string. The setter does not treat this key specially.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DurableId() As String
        Get
            Return Me.durableIdField
        End Get
        Set
            Me.durableIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldServiceConfirmCardImg() As String
        Get
            Return Me.fieldServiceConfirmCardImgField
        End Get
        Set
            Me.fieldServiceConfirmCardImgField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldServiceHomeImg() As String
        Get
            Return Me.fieldServiceHomeImgField
        End Get
        Set
            Me.fieldServiceHomeImgField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldServiceLogoImg() As String
        Get
            Return Me.fieldServiceLogoImgField
        End Get
        Set
            Me.fieldServiceLogoImgField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FlowDeveloperName() As String
        Get
            Return Me.flowDeveloperNameField
        End Get
        Set
            Me.flowDeveloperNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Font family kept as raw text and written as given. It is separate from FontSize, and neither
    ''' property checks the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Font() As String
        Get
            Return Me.fontField
        End Get
        Set
            Me.fontField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FontSize() As String
        Get
            Return Me.fontSizeField
        End Get
        Set
            Me.fontSizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HeaderBackgroundImg() As String
        Get
            Return Me.headerBackgroundImgField
        End Get
        Set
            Me.headerBackgroundImgField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting IsFieldServiceEnabled = True without IsFieldServiceEnabledSpecified = True sends
    ''' nothing. Both must be set for the switch to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsFieldServiceEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isFieldServiceEnabledField
        End Get
        Set
            Me.isFieldServiceEnabledField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Filled in by XmlSerializer when the matching element is read. Callers building a record by
    ''' hand must set it themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsFieldServiceEnabledSpecified() As Boolean
        Get
            Return Me.isFieldServiceEnabledFieldSpecified
        End Get
        Set
            Me.isFieldServiceEnabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' After a read, a missing element leaves this as Nothing and the flag below as False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsLiveAgentEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isLiveAgentEnabledField
        End Get
        Set
            Me.isLiveAgentEnabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsLiveAgentEnabledSpecified() As Boolean
        Get
            Return Me.isLiveAgentEnabledFieldSpecified
        End Get
        Set
            Me.isLiveAgentEnabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is the only pre-chat switch. CustomPrechatComponent is a separate string and is not
    ''' cleared or required by this value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPrechatEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.isPrechatEnabledField
        End Get
        Set
            Me.isPrechatEnabledField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Its name ties it to IsPrechatEnabled through the "Specified" suffix, and XmlIgnore keeps it
    ''' out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrechatEnabledSpecified() As Boolean
        Get
            Return Me.isPrechatEnabledFieldSpecified
        End Get
        Set
            Me.isPrechatEnabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ModifyApptBookingFlowName() As String
        Get
            Return Me.modifyApptBookingFlowNameField
        End Get
        Set
            Me.modifyApptBookingFlowNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NavBarColor() As String
        Get
            Return Me.navBarColorField
        End Get
        Set
            Me.navBarColorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrechatBackgroundImg() As String
        Get
            Return Me.prechatBackgroundImgField
        End Get
        Set
            Me.prechatBackgroundImgField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Primary colour stored as text. SecondaryColor and ContrastPrimaryColor are independent
    ''' fields, and no relation between them is enforced.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryColor() As String
        Get
            Return Me.primaryColorField
        End Get
        Set
            Me.primaryColorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SecondaryColor() As String
        Get
            Return Me.secondaryColorField
        End Get
        Set
            Me.secondaryColorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' If ShouldShowExistingAppointment = False and ShouldShowExistingAppointmentSpecified = True,
    ''' an explicit false element is written. If the flag is left False, the element is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShouldShowExistingAppointment() As System.Nullable(Of Boolean)
        Get
            Return Me.shouldShowExistingAppointmentField
        End Get
        Set
            Me.shouldShowExistingAppointmentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShouldShowExistingAppointmentSpecified() As Boolean
        Get
            Return Me.shouldShowExistingAppointmentFieldSpecified
        End Get
        Set
            Me.shouldShowExistingAppointmentFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of ShouldShowExistingAppointment. Both switches may be True, False or unset in
    ''' any combination.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShouldShowNewAppointment() As System.Nullable(Of Boolean)
        Get
            Return Me.shouldShowNewAppointmentField
        End Get
        Set
            Me.shouldShowNewAppointmentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for ShouldShowNewAppointment, kept out of the XML by XmlIgnore.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShouldShowNewAppointmentSpecified() As Boolean
        Get
            Return Me.shouldShowNewAppointmentFieldSpecified
        End Get
        Set
            Me.shouldShowNewAppointmentFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a plain string and not validated.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Site() As String
        Get
            Return Me.siteField
        End Get
        Set
            Me.siteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SmallCompanyLogoImg() As String
        Get
            Return Me.smallCompanyLogoImgField
        End Get
        Set
            Me.smallCompanyLogoImgField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last setting of EmbeddedServiceDetail. Like the other image strings it is stored verbatim
    ''' and written as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WaitingStateBackgroundImg() As String
        Get
            Return Me.waitingStateBackgroundImgField
        End Get
        Set
            Me.waitingStateBackgroundImgField = value
        End Set
    End Property
End Class

''' <summary>
''' Template record combining text content, audit fields, numeric counters and child collections.
''' Related records appear both as objects (User, Folder) and as separate Id strings. Child lists
''' are held as QueryResult values. Five date or number values use Nullable with ...Specified flags.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class EmailTemplate
    Inherits sObject
    
    ''' <summary>
    ''' Double rather than Decimal, so any fractional value is held as a binary floating-point
    ''' number.
    ''' </summary>
    Private apiVersionField As System.Nullable(Of Double)
    
    Private apiVersionFieldSpecified As Boolean
    
    ''' <summary>
    ''' Child collection held as a QueryResult object. It is Nothing unless the XML contained it, in
    ''' which case XmlSerializer builds it.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' Body, HtmlValue and Markup are three independent strings. Changing one does not update the
    ''' others.
    ''' </summary>
    Private bodyField As String
    
    Private brandTemplateIdField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' Typed as User here, whereas EntitySubscription.CreatedBy is typed as Name. The same property
    ''' name carries different types across these classes.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private developerNameField As String
    
    Private encodingField As String
    
    ''' <summary>
    ''' Holds an instance of the Folder class declared in this file. FolderId is stored separately
    ''' and is not derived from it.
    ''' </summary>
    Private folderField As Folder
    
    Private folderIdField As String
    
    Private htmlValueField As String
    
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastUsedDateField As System.Nullable(Of Date)
    
    Private lastUsedDateFieldSpecified As Boolean
    
    Private listEmailTemplatesField As QueryResult
    
    Private markupField As String
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    Private ownerField As User
    
    Private ownerIdField As String
    
    Private relatedEntityTypeField As String
    
    Private subjectField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private templateStyleField As String
    
    Private templateTypeField As String
    
    ''' <summary>
    ''' Nullable(Of Integer). When no element was read, it returns Nothing rather than 0.
    ''' </summary>
    Private timesUsedField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' If TimesUsed = 3 and this flag is False, no TimesUsed element is written. After a read that
    ''' contained the element, the flag is True.
    ''' </summary>
    Private timesUsedFieldSpecified As Boolean
    
    Private uiTypeField As String
    
    ''' <summary>
    ''' With ApiVersionSpecified = True and ApiVersion = Nothing, an xsi:nil element is written.
    ''' With the flag False, no element is written at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiVersion() As System.Nullable(Of Double)
        Get
            Return Me.apiVersionField
        End Get
        Set
            Me.apiVersionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ApiVersionSpecified() As Boolean
        Get
            Return Me.apiVersionFieldSpecified
        End Get
        Set
            Me.apiVersionFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' An assigned QueryResult is written in full as a nested element. A Nothing value is written
    ''' as xsi:nil.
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
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BrandTemplateId() As String
        Get
            Return Me.brandTemplateIdField
        End Get
        Set
            Me.brandTemplateIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another QueryResult child list, independent of Attachments and AttachedContentDocuments. No
    ''' merging between them happens here.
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
    ''' Not kept in step with CreatedById. Both are written when set.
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
    ''' Must be True for CreatedDate to be written, even when a date has been assigned.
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
    Public Property Encoding() As String
        Get
            Return Me.encodingField
        End Get
        Set
            Me.encodingField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The As clause resolves to the Folder class even though the property has the same name, so
    ''' the element holds a nested Folder record.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HtmlValue() As String
        Get
            Return Me.htmlValueField
        End Get
        Set
            Me.htmlValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state flag. Reading an element with false gives False with IsActiveSpecified True, and
    ''' a missing element gives Nothing with the flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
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
    ''' LastModifiedDate, LastUsedDate and SystemModstamp are separate Nullable dates, each with its
    ''' own flag. Setting one never affects the others.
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
    Public Property LastUsedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastUsedDateField
        End Get
        Set
            Me.lastUsedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of LastModifiedDateSpecified, so each date must be flagged on its own before it
    ''' is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastUsedDateSpecified() As Boolean
        Get
            Return Me.lastUsedDateFieldSpecified
        End Get
        Set
            Me.lastUsedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListEmailTemplates() As QueryResult
        Get
            Return Me.listEmailTemplatesField
        End Get
        Set
            Me.listEmailTemplatesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Markup() As String
        Get
            Return Me.markupField
        End Get
        Set
            Me.markupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String property that happens to share its name with the Name type used in
    ''' EntitySubscription.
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
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Owner object paired with OwnerId. As with the other links, the setter assigns only this
    ''' field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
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
    Public Property RelatedEntityType() As String
        Get
            Return Me.relatedEntityTypeField
        End Get
        Set
            Me.relatedEntityTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Read like the other dates. It is written only when SystemModstampSpecified is True.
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
    Public Property TemplateStyle() As String
        Get
            Return Me.templateStyleField
        End Get
        Set
            Me.templateStyleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateType() As String
        Get
            Return Me.templateTypeField
        End Get
        Set
            Me.templateTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' TimesUsed can be set negative or to any Integer value. The setter accepts it unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TimesUsed() As System.Nullable(Of Integer)
        Get
            Return Me.timesUsedField
        End Get
        Set
            Me.timesUsedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Pairs with TimesUsed through the name suffix. XmlIgnore keeps this Boolean out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TimesUsedSpecified() As Boolean
        Get
            Return Me.timesUsedFieldSpecified
        End Get
        Set
            Me.timesUsedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Last EmailTemplate property. It is a free-text string written as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UiType() As String
        Get
            Return Me.uiTypeField
        End Get
        Set
            Me.uiTypeField = value
        End Set
    End Property
End Class

''' <summary>
''' Container record that EmailTemplate.Folder points to. It carries its own audit fields, a
''' three-state IsReadonly flag and a nested UserRecordAccess object. It follows the same pattern:
''' backing fields, IsNullable reference properties and ...Specified flags for its Nullable values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Folder
    Inherits sObject
    
    Private accessTypeField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private developerNameField As String
    
    ''' <summary>
    ''' Nothing means no IsReadonly element was read, which is distinct from an explicit False.
    ''' </summary>
    Private isReadonlyField As System.Nullable(Of Boolean)
    
    Private isReadonlyFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private typeField As String
    
    ''' <summary>
    ''' Nested object. It is written as its own element, or as xsi:nil when Nothing.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Free text. No set of allowed values is enforced by this setter.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessType() As String
        Get
            Return Me.accessTypeField
        End Get
        Set
            Me.accessTypeField = value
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
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' If IsReadonly = True is assigned without IsReadonlySpecified, it is never written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReadonly() As System.Nullable(Of Boolean)
        Get
            Return Me.isReadonlyField
        End Get
        Set
            Me.isReadonlyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set by XmlSerializer when an IsReadonly element is read. It stays False otherwise.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReadonlySpecified() As Boolean
        Get
            Return Me.isReadonlyFieldSpecified
        End Get
        Set
            Me.isReadonlyFieldSpecified = value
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
    ''' Folder name as a plain string, unrelated to the Name type, and not validated.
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
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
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
    ''' Gates SystemModstamp in the same way as the other date flags in this class.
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
    ''' Free-text type value, stored and written as given.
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
    
    ''' <summary>
    ''' The As clause names the UserRecordAccess type, which shares the property's name. Assigning
    ''' Nothing causes an xsi:nil element to be written.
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
