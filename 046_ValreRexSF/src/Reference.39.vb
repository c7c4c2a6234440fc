' Maps three record types of the urn:sobject.enterprise.soap.sforce.com namespace to classes that
' XmlSerializer reads from and writes to SOAP elements; each class inherits from sObject. Every
' public property is a bare getter and setter over one private field, with no validation,
' conversion or cross-field checks, so an object holds exactly what a caller or the deserializer
' put there. Value-typed members are Nullable(Of T) and each is paired with an XmlIgnore'd
' Specified flag: on write the serializer emits the element only when the flag is True, and on
' read it sets the flag when the element appears. Reference-typed members need no flag, because
' IsNullable:=true writes Nothing as an empty element marked xsi:nil="true". A caller building an
' outgoing record must therefore set both a value and its flag; no other call order matters.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' OutgoingEmail holds only strings, string arrays and nested objects, so none of its members has a
''' Specified flag. A string or object property left at Nothing still produces an element, marked
''' nil, rather than being dropped. SerializableAttribute also lets runtime serializers copy the
''' private fields. DebuggerStepThrough makes the debugger step over the accessors. The XmlType
''' namespace is the one the serializer attaches to this type's name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OutgoingEmail
    Inherits sObject
    
    ''' <summary>
    ''' Free-form text with no splitting or checking here, so whatever format or delimiter the
    ''' caller uses passes through untouched.
    ''' </summary>
    Private bccAddressField As String
    
    ''' <summary>
    ''' Because XmlElement is applied to an array, each entry becomes its own sibling BccIds element
    ''' with no wrapper: {"a", "b"} is written as two BccIds elements, and reading rebuilds the
    ''' array from however many appear. A Nothing array writes no element, unlike the nil element a
    ''' Nothing string gets. A Nothing entry inside the array becomes a nil BccIds element because
    ''' IsNullable is True.
    ''' </summary>
    Private bccIdsField() As String
    
    ''' <summary>
    ''' Handled the same way as the BCC address string; CcAddress and CcIds are stored
    ''' independently, and nothing here merges or deduplicates them.
    ''' </summary>
    Private ccAddressField As String
    
    ''' <summary>
    ''' Flattened into repeated CcIds elements in array order; duplicate entries are kept and
    ''' written twice.
    ''' </summary>
    Private ccIdsField() As String
    
    ''' <summary>
    ''' Flattened into ContentDocumentIds elements; a zero-length array and a Nothing array both
    ''' write no elements, so the receiver cannot tell them apart.
    ''' </summary>
    Private contentDocumentIdsField() As String
    
    ''' <summary>
    ''' Nested result object written as one ContentDocumentLinks child element whose inner layout
    ''' comes from the QueryResult type; this class only holds the reference.
    ''' </summary>
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' EmailTemplate and EmailTemplateId are separate fields; setting one never updates the other,
    ''' so a hand-built record can carry an Id that disagrees with the nested object.
    ''' </summary>
    Private emailTemplateField As Name
    
    ''' <summary>
    ''' Written as-is. An empty string produces an empty element without a nil marker, which differs
    ''' from the nil element that Nothing produces.
    ''' </summary>
    Private emailTemplateIdField As String
    
    Private externalIdField As String
    
    ''' <summary>
    ''' Markup is stored as text, so the serializer escapes characters such as &lt; and &amp; on
    ''' write and restores them on read; the HTML itself is never parsed here.
    ''' </summary>
    Private htmlBodyField As String
    
    ''' <summary>
    ''' Only the reference is stored, so the same QueryResult instance assigned to two records is
    ''' shared between them.
    ''' </summary>
    Private outgoingEmailRelationsField As QueryResult
    
    ''' <summary>
    ''' Same rule as the template pair: RelatedTo and RelatedToId are kept with no synchronization
    ''' between them.
    ''' </summary>
    Private relatedToField As Name
    
    Private relatedToIdField As String
    
    Private subjectField As String
    
    ''' <summary>
    ''' Independent of HtmlBody; setting one leaves the other untouched, and both may be sent
    ''' together or both left Nothing.
    ''' </summary>
    Private textBodyField As String
    
    Private toAddressField As String
    
    ''' <summary>
    ''' Written as repeated ToIds elements in array order, following the same flattening and Nothing
    ''' rules as BccIds.
    ''' </summary>
    Private toIdsField() As String
    
    ''' <summary>
    ''' No checking happens in this class; the string is sent exactly as assigned.
    ''' </summary>
    Private validatedFromAddressField As String
    
    ''' <summary>
    ''' Who and WhoId form another unsynchronized pair, like RelatedTo and RelatedToId.
    ''' </summary>
    Private whoField As Name
    
    Private whoIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BccAddress() As String
        Get
            ' Returns the stored reference, so Nothing comes back until a caller or the
            ' deserializer assigns a value.
            Return Me.bccAddressField
        End Get
        Set
            ' Overwrites without checks; assigning Nothing later turns this element into a nil
            ' element on the next write.
            Me.bccAddressField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("BccIds", IsNullable:=true)>  _
    Public Property BccIds() As String()
        Get
            ' Returns the same array instance held in the field, so changing an entry through the
            ' returned array changes this record too.
            Return Me.bccIdsField
        End Get
        Set
            ' Stores the caller's array reference rather than a copy; edits the caller makes to
            ' that array after this assignment appear in the next serialization.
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
            ' Returns the shared QueryResult instance; changes made through this reference are
            ' seen by this record.
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailTemplate() As Name
        Get
            ' Returns whatever Name object was last assigned; it is not looked up or derived from
            ' EmailTemplateId.
            Return Me.emailTemplateField
        End Get
        Set
            Me.emailTemplateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailTemplateId() As String
        Get
            Return Me.emailTemplateIdField
        End Get
        Set
            ' Changing the Id here leaves the EmailTemplate object as it was.
            Me.emailTemplateIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalId() As String
        Get
            Return Me.externalIdField
        End Get
        Set
            Me.externalIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HtmlBody() As String
        Get
            Return Me.htmlBodyField
        End Get
        Set
            ' Any string, including one that is not valid HTML, is accepted and stored.
            Me.htmlBodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OutgoingEmailRelations() As QueryResult
        Get
            Return Me.outgoingEmailRelationsField
        End Get
        Set
            Me.outgoingEmailRelationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedTo() As Name
        Get
            Return Me.relatedToField
        End Get
        Set
            Me.relatedToField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedToId() As String
        Get
            Return Me.relatedToIdField
        End Get
        Set
            Me.relatedToIdField = value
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
            ' Same shared-array behaviour as BccIds: the caller gets the live array, not a
            ' snapshot.
            Return Me.toIdsField
        End Get
        Set
            ' Replaces the whole array reference; there is no append, so adding one recipient
            ' means building and assigning a new array.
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
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Who() As Name
        Get
            Return Me.whoField
        End Get
        Set
            ' Assigning a new Name here does not change WhoId.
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
            ' Last setter of OutgoingEmail; like every other setter in this class it stores the
            ' value and performs no other work.
            Me.whoIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Organization
    Inherits sObject
    
    ''' <summary>
    ''' Organization mixes reference-typed properties, which are written either as set or as nil,
    ''' with Nullable value properties that follow the Specified rule, so each value's output
    ''' depends on both the value and its flag. This nested address object sits alongside separate
    ''' City, Country, PostalCode, State and Street strings and the Latitude, Longitude and
    ''' GeocodeAccuracy members. Nothing here copies between them, so they can disagree.
    ''' </summary>
    Private addressField As address
    
    ''' <summary>
    ''' Each QueryResult member here is an independent nested object stored by reference and written
    ''' as its own child element.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private cityField As String
    
    Private combinedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Stored as given, with no email-format check.
    ''' </summary>
    Private complianceBccEmailField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private countryField As String
    
    ''' <summary>
    ''' CreatedBy and CreatedById are unsynchronized: the User object and the Id string are assigned
    ''' separately.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Written as xs:dateTime text, but only when CreatedDateSpecified is True; a date set while
    ''' the flag stays False is silently left out of the message.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False. Its property is XmlIgnore'd, so the flag never appears in XML, but it
    ''' decides whether CreatedDate is emitted, and deserialization sets it True when the element is
    ''' present.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private customBrandsField As QueryResult
    
    ''' <summary>
    ''' This and the other Default...Access strings are free text; no set of allowed values is
    ''' enforced here, so an unrecognised value round-trips unchanged.
    ''' </summary>
    Private defaultAccountAccessField As String
    
    Private defaultCalendarAccessField As String
    
    Private defaultCampaignAccessField As String
    
    Private defaultCaseAccessField As String
    
    Private defaultContactAccessField As String
    
    Private defaultLeadAccessField As String
    
    Private defaultLocaleSidKeyField As String
    
    Private defaultOpportunityAccessField As String
    
    Private defaultPricebookAccessField As String
    
    Private divisionField As String
    
    Private faxField As String
    
    ''' <summary>
    ''' No range is enforced in this class: 13 or 0 would be written just like 1 through 12,
    ''' provided FiscalYearStartMonthSpecified is True.
    ''' </summary>
    Private fiscalYearStartMonthField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Must be set True alongside FiscalYearStartMonth for the month to be sent.
    ''' </summary>
    Private fiscalYearStartMonthFieldSpecified As Boolean
    
    Private geocodeAccuracyField As String
    
    Private instanceNameField As String
    
    ''' <summary>
    ''' Has three states: True, False or Nothing. With the flag True, Nothing is written as a nil
    ''' element; with the flag False, no element is written whatever the value.
    ''' </summary>
    Private isReadOnlyField As System.Nullable(Of Boolean)
    
    Private isReadOnlyFieldSpecified As Boolean
    
    Private isSandboxField As System.Nullable(Of Boolean)
    
    Private isSandboxFieldSpecified As Boolean
    
    Private languageLocaleKeyField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The Double is written through XmlConvert in culture-invariant form, so 37.5 stays "37.5"
    ''' even under a culture that uses a decimal comma; it is emitted only when LatitudeSpecified is
    ''' True.
    ''' </summary>
    Private latitudeField As System.Nullable(Of Double)
    
    Private latitudeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Has its own flag, separate from Latitude's, so setting one coordinate's flag does not emit
    ''' the other.
    ''' </summary>
    Private longitudeField As System.Nullable(Of Double)
    
    Private longitudeFieldSpecified As Boolean
    
    ''' <summary>
    ''' MonthlyPageViewsEntitlement and MonthlyPageViewsUsed are independent values; nothing here
    ''' compares them, so a used count above the entitlement is stored as given.
    ''' </summary>
    Private monthlyPageViewsEntitlementField As System.Nullable(Of Integer)
    
    Private monthlyPageViewsEntitlementFieldSpecified As Boolean
    
    Private monthlyPageViewsUsedField As System.Nullable(Of Integer)
    
    Private monthlyPageViewsUsedFieldSpecified As Boolean
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' Integer count following the same value-plus-flag rule as the other Nullable members.
    ''' </summary>
    Private numKnowledgeServiceField As System.Nullable(Of Integer)
    
    Private numKnowledgeServiceFieldSpecified As Boolean
    
    Private organizationTypeField As String
    
    Private phoneField As String
    
    Private postalCodeField As String
    
    ''' <summary>
    ''' Each Preferences... Boolean below has its own Specified flag. For example,
    ''' PreferencesLightningLoginEnabled = True with its flag left False sends nothing for that
    ''' preference.
    ''' </summary>
    Private preferencesConsentManagementEnabledField As System.Nullable(Of Boolean)
    
    Private preferencesConsentManagementEnabledFieldSpecified As Boolean
    
    Private preferencesIndividualAutoCreateEnabledField As System.Nullable(Of Boolean)
    
    Private preferencesIndividualAutoCreateEnabledFieldSpecified As Boolean
    
    Private preferencesLightningLoginEnabledField As System.Nullable(Of Boolean)
    
    Private preferencesLightningLoginEnabledFieldSpecified As Boolean
    
    Private preferencesOnlyLLPermUserAllowedField As System.Nullable(Of Boolean)
    
    Private preferencesOnlyLLPermUserAllowedFieldSpecified As Boolean
    
    Private preferencesRequireOpportunityProductsField As System.Nullable(Of Boolean)
    
    Private preferencesRequireOpportunityProductsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string with no link to any User or contact Id member.
    ''' </summary>
    Private primaryContactField As String
    
    ''' <summary>
    ''' ReceivesAdminInfoEmails and ReceivesInfoEmails are separate three-state flags; setting one
    ''' has no effect on the other.
    ''' </summary>
    Private receivesAdminInfoEmailsField As System.Nullable(Of Boolean)
    
    Private receivesAdminInfoEmailsFieldSpecified As Boolean
    
    Private receivesInfoEmailsField As System.Nullable(Of Boolean)
    
    Private receivesInfoEmailsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as given; neither length nor code list is checked.
    ''' </summary>
    Private signupCountryIsoCodeField As String
    
    Private stateField As String
    
    Private streetField As String
    
    ''' <summary>
    ''' Uses the same Specified rule as the other dates; it is never updated automatically when
    ''' other members change.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing with the flag True writes a nil element, while Nothing with the flag False writes no
    ''' element.
    ''' </summary>
    Private trialExpirationDateField As System.Nullable(Of Date)
    
    Private trialExpirationDateFieldSpecified As Boolean
    
    Private uiSkinField As String
    
    ''' <summary>
    ''' Three-state Boolean governed by UsesStartDateAsFiscalYearNameSpecified.
    ''' </summary>
    Private usesStartDateAsFiscalYearNameField As System.Nullable(Of Boolean)
    
    Private usesStartDateAsFiscalYearNameFieldSpecified As Boolean
    
    ''' <summary>
    ''' Last Organization field; a plain string written as set or as nil.
    ''' </summary>
    Private webToCaseDefaultOriginField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Address() As address
        Get
            ' Returns the nested address object by reference, so edits through it change this
            ' record.
            Return Me.addressField
        End Get
        Set
            ' Replaces the nested object only; City, Street and the other flat address strings
            ' keep their old values.
            Me.addressField = value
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
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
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
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ComplianceBccEmail() As String
        Get
            Return Me.complianceBccEmailField
        End Get
        Set
            Me.complianceBccEmailField = value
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
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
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
            ' Returns the Nullable as stored; HasValue is False until a date is assigned or read.
            Return Me.createdDateField
        End Get
        Set
            ' Stores the Nullable as given and leaves CreatedDateSpecified untouched, so assigning
            ' a date here alone does not make it appear in output.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            ' Reports whether CreatedDate will be written; after deserialization it tells whether
            ' the element was present in the message.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Only changes the flag; the stored date keeps whatever value it had, including
            ' Nothing.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomBrands() As QueryResult
        Get
            Return Me.customBrandsField
        End Get
        Set
            Me.customBrandsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultAccountAccess() As String
        Get
            Return Me.defaultAccountAccessField
        End Get
        Set
            Me.defaultAccountAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultCalendarAccess() As String
        Get
            Return Me.defaultCalendarAccessField
        End Get
        Set
            Me.defaultCalendarAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultCampaignAccess() As String
        Get
            Return Me.defaultCampaignAccessField
        End Get
        Set
            Me.defaultCampaignAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultCaseAccess() As String
        Get
            Return Me.defaultCaseAccessField
        End Get
        Set
            Me.defaultCaseAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultContactAccess() As String
        Get
            Return Me.defaultContactAccessField
        End Get
        Set
            Me.defaultContactAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultLeadAccess() As String
        Get
            Return Me.defaultLeadAccessField
        End Get
        Set
            Me.defaultLeadAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultLocaleSidKey() As String
        Get
            Return Me.defaultLocaleSidKeyField
        End Get
        Set
            Me.defaultLocaleSidKeyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultOpportunityAccess() As String
        Get
            Return Me.defaultOpportunityAccessField
        End Get
        Set
            Me.defaultOpportunityAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultPricebookAccess() As String
        Get
            Return Me.defaultPricebookAccessField
        End Get
        Set
            Me.defaultPricebookAccessField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Division() As String
        Get
            Return Me.divisionField
        End Get
        Set
            Me.divisionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FiscalYearStartMonth() As System.Nullable(Of Integer)
        Get
            ' Returns Nothing when no month has been set or read.
            Return Me.fiscalYearStartMonthField
        End Get
        Set
            ' Setting a month does not set FiscalYearStartMonthSpecified; both assignments are
            ' needed for the value to be sent.
            Me.fiscalYearStartMonthField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FiscalYearStartMonthSpecified() As Boolean
        Get
            Return Me.fiscalYearStartMonthFieldSpecified
        End Get
        Set
            ' Setting this True while the month is Nothing writes a nil FiscalYearStartMonth
            ' element.
            Me.fiscalYearStartMonthFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GeocodeAccuracy() As String
        Get
            Return Me.geocodeAccuracyField
        End Get
        Set
            Me.geocodeAccuracyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InstanceName() As String
        Get
            Return Me.instanceNameField
        End Get
        Set
            Me.instanceNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsReadOnly() As System.Nullable(Of Boolean)
        Get
            Return Me.isReadOnlyField
        End Get
        Set
            Me.isReadOnlyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsReadOnlySpecified() As Boolean
        Get
            Return Me.isReadOnlyFieldSpecified
        End Get
        Set
            Me.isReadOnlyFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsSandbox() As System.Nullable(Of Boolean)
        Get
            Return Me.isSandboxField
        End Get
        Set
            Me.isSandboxField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsSandboxSpecified() As Boolean
        Get
            Return Me.isSandboxFieldSpecified
        End Get
        Set
            Me.isSandboxFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LanguageLocaleKey() As String
        Get
            Return Me.languageLocaleKeyField
        End Get
        Set
            Me.languageLocaleKeyField = value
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
    Public Property Latitude() As System.Nullable(Of Double)
        Get
            Return Me.latitudeField
        End Get
        Set
            ' Stores the coordinate without any range check on degrees.
            Me.latitudeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LatitudeSpecified() As Boolean
        Get
            Return Me.latitudeFieldSpecified
        End Get
        Set
            Me.latitudeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Longitude() As System.Nullable(Of Double)
        Get
            Return Me.longitudeField
        End Get
        Set
            Me.longitudeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LongitudeSpecified() As Boolean
        Get
            Return Me.longitudeFieldSpecified
        End Get
        Set
            Me.longitudeFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MonthlyPageViewsEntitlement() As System.Nullable(Of Integer)
        Get
            Return Me.monthlyPageViewsEntitlementField
        End Get
        Set
            Me.monthlyPageViewsEntitlementField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MonthlyPageViewsEntitlementSpecified() As Boolean
        Get
            Return Me.monthlyPageViewsEntitlementFieldSpecified
        End Get
        Set
            Me.monthlyPageViewsEntitlementFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MonthlyPageViewsUsed() As System.Nullable(Of Integer)
        Get
            Return Me.monthlyPageViewsUsedField
        End Get
        Set
            Me.monthlyPageViewsUsedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MonthlyPageViewsUsedSpecified() As Boolean
        Get
            Return Me.monthlyPageViewsUsedFieldSpecified
        End Get
        Set
            Me.monthlyPageViewsUsedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumKnowledgeService() As System.Nullable(Of Integer)
        Get
            Return Me.numKnowledgeServiceField
        End Get
        Set
            Me.numKnowledgeServiceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumKnowledgeServiceSpecified() As Boolean
        Get
            Return Me.numKnowledgeServiceFieldSpecified
        End Get
        Set
            Me.numKnowledgeServiceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OrganizationType() As String
        Get
            Return Me.organizationTypeField
        End Get
        Set
            Me.organizationTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set
            Me.postalCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesConsentManagementEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesConsentManagementEnabledField
        End Get
        Set
            ' Leaves PreferencesConsentManagementEnabledSpecified unchanged; the flag must be set
            ' separately.
            Me.preferencesConsentManagementEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesConsentManagementEnabledSpecified() As Boolean
        Get
            Return Me.preferencesConsentManagementEnabledFieldSpecified
        End Get
        Set
            ' Clearing this flag suppresses the element even when the preference holds True.
            Me.preferencesConsentManagementEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesIndividualAutoCreateEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesIndividualAutoCreateEnabledField
        End Get
        Set
            Me.preferencesIndividualAutoCreateEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesIndividualAutoCreateEnabledSpecified() As Boolean
        Get
            Return Me.preferencesIndividualAutoCreateEnabledFieldSpecified
        End Get
        Set
            Me.preferencesIndividualAutoCreateEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesLightningLoginEnabled() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesLightningLoginEnabledField
        End Get
        Set
            Me.preferencesLightningLoginEnabledField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesLightningLoginEnabledSpecified() As Boolean
        Get
            Return Me.preferencesLightningLoginEnabledFieldSpecified
        End Get
        Set
            Me.preferencesLightningLoginEnabledFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesOnlyLLPermUserAllowed() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesOnlyLLPermUserAllowedField
        End Get
        Set
            Me.preferencesOnlyLLPermUserAllowedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesOnlyLLPermUserAllowedSpecified() As Boolean
        Get
            Return Me.preferencesOnlyLLPermUserAllowedFieldSpecified
        End Get
        Set
            Me.preferencesOnlyLLPermUserAllowedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PreferencesRequireOpportunityProducts() As System.Nullable(Of Boolean)
        Get
            Return Me.preferencesRequireOpportunityProductsField
        End Get
        Set
            Me.preferencesRequireOpportunityProductsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PreferencesRequireOpportunityProductsSpecified() As Boolean
        Get
            Return Me.preferencesRequireOpportunityProductsFieldSpecified
        End Get
        Set
            Me.preferencesRequireOpportunityProductsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryContact() As String
        Get
            Return Me.primaryContactField
        End Get
        Set
            Me.primaryContactField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReceivesAdminInfoEmails() As System.Nullable(Of Boolean)
        Get
            Return Me.receivesAdminInfoEmailsField
        End Get
        Set
            Me.receivesAdminInfoEmailsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReceivesAdminInfoEmailsSpecified() As Boolean
        Get
            Return Me.receivesAdminInfoEmailsFieldSpecified
        End Get
        Set
            Me.receivesAdminInfoEmailsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReceivesInfoEmails() As System.Nullable(Of Boolean)
        Get
            Return Me.receivesInfoEmailsField
        End Get
        Set
            Me.receivesInfoEmailsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ReceivesInfoEmailsSpecified() As Boolean
        Get
            Return Me.receivesInfoEmailsFieldSpecified
        End Get
        Set
            Me.receivesInfoEmailsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SignupCountryIsoCode() As String
        Get
            Return Me.signupCountryIsoCodeField
        End Get
        Set
            Me.signupCountryIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Street() As String
        Get
            Return Me.streetField
        End Get
        Set
            Me.streetField = value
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
            ' After reading a message, this is True only if a SystemModstamp element was present.
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TrialExpirationDate() As System.Nullable(Of Date)
        Get
            Return Me.trialExpirationDateField
        End Get
        Set
            Me.trialExpirationDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TrialExpirationDateSpecified() As Boolean
        Get
            Return Me.trialExpirationDateFieldSpecified
        End Get
        Set
            Me.trialExpirationDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UiSkin() As String
        Get
            Return Me.uiSkinField
        End Get
        Set
            Me.uiSkinField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UsesStartDateAsFiscalYearName() As System.Nullable(Of Boolean)
        Get
            Return Me.usesStartDateAsFiscalYearNameField
        End Get
        Set
            Me.usesStartDateAsFiscalYearNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UsesStartDateAsFiscalYearNameSpecified() As Boolean
        Get
            Return Me.usesStartDateAsFiscalYearNameFieldSpecified
        End Get
        Set
            ' Like every Specified setter, this affects only the write decision and never the
            ' stored value.
            Me.usesStartDateAsFiscalYearNameFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WebToCaseDefaultOrigin() As String
        Get
            Return Me.webToCaseDefaultOriginField
        End Get
        Set
            ' Stores the string unchanged; the last member of Organization follows the same
            ' pass-through rule as the others.
            Me.webToCaseDefaultOriginField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class OrgWideEmailAddress
    Inherits sObject
    
    ''' <summary>
    ''' OrgWideEmailAddress keeps Address as a plain String, unlike Organization's nested address
    ''' object, so a Nothing value yields a nil Address element. Its four value members, three dates
    ''' and IsAllowAllProfiles, each carry a Specified flag with the same emit-only-when-True rule.
    ''' </summary>
    Private addressField As String
    
    ''' <summary>
    ''' CreatedBy and CreatedById are separate members; nothing keeps the User object and the Id
    ''' string consistent.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private displayNameField As String
    
    ''' <summary>
    ''' Three-state Boolean; Nothing with its flag True is sent as a nil element.
    ''' </summary>
    Private isAllowAllProfilesField As System.Nullable(Of Boolean)
    
    Private isAllowAllProfilesFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Written only when SystemModstampSpecified is True, in xs:dateTime form.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Address() As String
        Get
            ' Returns the address text exactly as stored; no format check is applied.
            Return Me.addressField
        End Get
        Set
            ' Any string is accepted, including an empty one, which is written as an empty element
            ' rather than a nil one.
            Me.addressField = value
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
            ' Does not set CreatedDateSpecified; a caller sending this date must also set that
            ' flag.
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
    Public Property DisplayName() As String
        Get
            Return Me.displayNameField
        End Get
        Set
            Me.displayNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAllowAllProfiles() As System.Nullable(Of Boolean)
        Get
            ' Returns Nothing when the value has been neither set nor read.
            Return Me.isAllowAllProfilesField
        End Get
        Set
            ' Stores the Boolean only; IsAllowAllProfilesSpecified decides whether it is sent.
            Me.isAllowAllProfilesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAllowAllProfilesSpecified() As Boolean
        Get
            Return Me.isAllowAllProfilesFieldSpecified
        End Get
        Set
            ' Setting this True with IsAllowAllProfiles left at Nothing sends a nil element.
            Me.isAllowAllProfilesFieldSpecified = value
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
            ' Reflects only the flag; SystemModstamp may still hold a value while this returns
            ' False.
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' The last accessor of the three classes; it stores the flag without touching the
            ' date.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class
