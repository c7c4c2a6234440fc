' Holds one Opportunity record as a data object that XmlSerializer maps to and from elements of
' the urn:sobject.enterprise.soap.sforce.com namespace, on top of whatever the sObject base
' contributes. Each private field is read and written by a public property whose getter returns it
' and whose setter stores it, so nothing validates, converts or links values. Related records
' appear as String fields and, separately, as nested objects of record types, while many members
' hold QueryResult objects. Every Nullable value has a Boolean ...Specified companion that decides
' whether its element is written, so a caller must set the value and raise the flag before
' sending.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' SerializableAttribute lets runtime serializers copy the private fields, including the
''' ...FieldSpecified flags, while XmlSerializer itself works only through the public read-write
''' properties. XmlTypeAttribute gives the XML type, named after the class, the sobject namespace,
''' so any type name written or matched for this class belongs to that namespace.
''' DebuggerStepThrough makes the debugger step over the many one-line accessors, and
''' DesignerCategory("code") keeps the designer from opening the file as a component surface.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class Opportunity
    Inherits sObject

    ''' <summary>
    ''' Nested Account object, kept apart from accountIdField: setting one never fills or clears the
    ''' other, so AccountId can name one record while Account holds another and nothing here
    ''' notices.
    ''' </summary>
    Private accountField As Account

    Private accountIdField As String

    ''' <summary>
    ''' QueryResult fields such as this one hold whatever object the serializer built from the
    ''' matching element. Nothing in this class counts, pages or loads more rows, so Nothing means
    ''' the element was absent, arrived as nil, or was never assigned.
    ''' </summary>
    Private accountPartnersField As QueryResult

    Private activityHistoriesField As QueryResult

    ''' <summary>
    ''' amountField holds the number and amountFieldSpecified, which starts False, decides through
    ''' AmountSpecified whether the Amount element is written. A new instance therefore sends no
    ''' Amount even after Amount is assigned, unless the flag is raised too.
    ''' </summary>
    Private amountField As System.Nullable(Of Double)

    Private amountFieldSpecified As Boolean

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    ''' <summary>
    ''' Buyer__c is stored as a String and Buyer__r as an Account, with the same independence as
    ''' AccountId and Account, so code that changes the buyer must assign whichever side it means to
    ''' send.
    ''' </summary>
    Private buyer__cField As String

    Private buyer__rField As Account

    Private campaignField As Campaign

    Private campaignIdField As String

    ''' <summary>
    ''' The ChanceRadar_ fields are plain strings with no length, list or format rule applied here.
    ''' An empty string is written as an empty element, while Nothing becomes an element marked
    ''' xsi:nil, so the two are not interchangeable on output.
    ''' </summary>
    Private chanceRadar_Budget__cField As String

    Private chanceRadar_Commitment__cField As String

    Private chanceRadar_Decision__cField As String

    Private chanceRadar_ImportantRival__cField As String

    Private chanceRadar_Problem__cField As String

    Private chanceRadar_Solution__cField As String

    Private chanceRadar_TimeFrame__cField As String

    Private chanceRadar_USPs__cField As String

    ''' <summary>
    ''' Written as an XML date through the DataType on CloseDate, so any time of day stored in this
    ''' field is dropped when the record is serialized.
    ''' </summary>
    Private closeDateField As System.Nullable(Of Date)

    Private closeDateFieldSpecified As Boolean

    Private combinedAttachmentsField As QueryResult

    Private competitor_Modell__cField As String

    ''' <summary>
    ''' Double fields like this one are written with XmlConvert, which uses a round-trip format, so
    ''' a value such as 0.1 reads back unchanged. NaN and infinities are also stored and are written
    ''' as NaN, INF or -INF rather than rejected.
    ''' </summary>
    Private competitor_Price__cField As System.Nullable(Of Double)

    Private competitor_Price__cFieldSpecified As Boolean

    Private competitor__cField As String

    Private concept_state__cField As String

    Private contentDocumentLinksField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Unlike closeDateField this one has no DataType, so it is written as an xs:dateTime with time
    ''' and an offset that follows the Date's Kind: Utc gives a Z suffix, Local gives the machine's
    ''' offset, and Unspecified gives none.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private dB_Competitor__cField As String

    Private descriptionField As String

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private finanzierungspl_ne__rField As QueryResult

    Private fiscalField As String

    ''' <summary>
    ''' fiscalQuarterField and fiscalYearField are the only Integer-valued fields. An incoming
    ''' element whose text is not a valid xs:int, such as 2.5, makes the serializer throw for the
    ''' whole document instead of leaving this field empty.
    ''' </summary>
    Private fiscalQuarterField As System.Nullable(Of Integer)

    Private fiscalQuarterFieldSpecified As Boolean

    Private fiscalYearField As System.Nullable(Of Integer)

    Private fiscalYearFieldSpecified As Boolean

    Private forecastCategoryField As String

    Private forecastCategoryNameField As String

    ''' <summary>
    ''' Nullable(Of Boolean) gives three states here: Nothing, False and True. On input the text is
    ''' read as xs:boolean, so 1 and 0 are accepted as True and False alongside the words true and
    ''' false.
    ''' </summary>
    Private hasOpenActivityField As System.Nullable(Of Boolean)

    Private hasOpenActivityFieldSpecified As Boolean

    Private hasOpportunityLineItemField As System.Nullable(Of Boolean)

    Private hasOpportunityLineItemFieldSpecified As Boolean

    Private hasOverdueTaskField As System.Nullable(Of Boolean)

    Private hasOverdueTaskFieldSpecified As Boolean

    Private historiesField As QueryResult

    ''' <summary>
    ''' isClosedField and isWonField are stored independently; no rule ties them together, so a
    ''' record with IsWon True and IsClosed False can be built and sent as it stands.
    ''' </summary>
    Private isClosedField As System.Nullable(Of Boolean)

    Private isClosedFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isWonField As System.Nullable(Of Boolean)

    Private isWonFieldSpecified As Boolean

    ''' <summary>
    ''' Besides closeDateField, this is the only value using the date DataType, so it loses any time
    ''' of day on output while the other Date fields keep theirs.
    ''' </summary>
    Private lastActivityDateField As System.Nullable(Of Date)

    Private lastActivityDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lastReferencedDateField As System.Nullable(Of Date)

    Private lastReferencedDateFieldSpecified As Boolean

    Private lastViewedDateField As System.Nullable(Of Date)

    Private lastViewedDateFieldSpecified As Boolean

    ''' <summary>
    ''' last_stage__cField and stageNameField are separate strings. Assigning StageName does not
    ''' copy the earlier stage into Last_stage__c, so a caller wanting both must set each one.
    ''' </summary>
    Private last_stage__cField As String

    Private leadSourceField As String

    Private lookedUpFromActivitiesField As QueryResult

    ''' <summary>
    ''' The three loss-reason strings are not linked to IsClosed, IsWon or StageName. Nothing clears
    ''' them when those change, so stale text stays until it is overwritten.
    ''' </summary>
    Private loss_Reason_Comment__cField As String

    Private loss_Reason_Detail__cField As String

    Private loss_Reason__cField As String

    ''' <summary>
    ''' mainopportunity__rField nests a whole Opportunity inside this one, as
    ''' endcustomer_opportunity__rField does. XmlSerializer does not track object identity and
    ''' throws when it meets an object it is already writing, so a nested chain must never lead back
    ''' to this instance.
    ''' </summary>
    Private mainopportunity__cField As String

    Private mainopportunity__rField As Opportunity

    Private meeting_Reports1__rField As QueryResult

    Private meeting_Reports2__rField As QueryResult

    Private meeting_Reports__rField As QueryResult

    Private messeberichte__rField As QueryResult

    ''' <summary>
    ''' nameField and the other String fields have no Specified flag, so an unassigned value is not
    ''' left out. Because the properties are marked IsNullable True, the serializer writes it as an
    ''' empty element carrying xsi:nil.
    ''' </summary>
    Private nameField As String

    Private notesField As QueryResult

    Private notesAndAttachmentsField As QueryResult

    Private openActivitiesField As QueryResult

    Private opportunities__rField As QueryResult

    Private opportunityCompetitorsField As QueryResult

    Private opportunityContactRolesField As QueryResult

    Private opportunityHistoriesField As QueryResult

    Private opportunityLineItemsField As QueryResult

    Private opportunityPartnersFromField As QueryResult

    ''' <summary>
    ''' opportunitySource__cField and leadSourceField are two separate strings; neither is derived
    ''' from the other.
    ''' </summary>
    Private opportunitySource__cField As String

    Private opportunityTeamMembersField As QueryResult

    Private opportunity_ID__cField As String

    ''' <summary>
    ''' User is the type of four nested objects here (createdByField, lastModifiedByField,
    ''' ownerField and sales_Rep_Manager__rField). Each one, when set, is written as a full nested
    ''' element with all of its own members.
    ''' </summary>
    Private ownerField As User

    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private partnersField As QueryResult

    Private pricebook2Field As Pricebook2

    Private pricebook2IdField As String

    ''' <summary>
    ''' probabilityField, probability_ChanceRadar__cField, total_Probability__cField and
    ''' weighted_Amount__cField are each kept exactly as assigned. None is computed from another or
    ''' from amountField in this class.
    ''' </summary>
    Private probabilityField As System.Nullable(Of Double)

    Private probabilityFieldSpecified As Boolean

    Private probability_ChanceRadar__cField As System.Nullable(Of Double)

    Private probability_ChanceRadar__cFieldSpecified As Boolean

    ''' <summary>
    ''' Unlike the other probability fields this one is a String, so a numeric-looking value is sent
    ''' as text and never parsed or range-checked.
    ''' </summary>
    Private probability_of_investment__cField As String

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private product_Categor__cField As String

    Private product_Unit__cField As String

    Private project_protection_granted__cField As System.Nullable(Of Boolean)

    Private project_protection_granted__cFieldSpecified As Boolean

    Private project_protections__rField As QueryResult

    Private quotesField As QueryResult

    Private recordAssociatedGroupsField As QueryResult

    Private recordTypeField As RecordType

    Private recordTypeIdField As String

    ''' <summary>
    ''' The String sales_Rep_Manager__cField pairs with a User, while sales_Rep__cField further down
    ''' pairs with a Sales_Rep__c object, so the two rep lookups carry different nested types.
    ''' </summary>
    Private sales_Rep_Manager__cField As String

    Private sales_Rep_Manager__rField As User

    Private sales_Rep__cField As String

    ''' <summary>
    ''' Its type shares its name with the String property Sales_Rep__c. The property holds text,
    ''' while this field holds a nested object; the two are stored separately.
    ''' </summary>
    Private sales_Rep__rField As Sales_Rep__c

    Private sharesField As QueryResult

    Private stageNameField As String

    Private syncedQuoteField As Quote

    Private syncedQuoteIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    Private topicAssignmentsField As QueryResult

    Private total_Probability__cField As System.Nullable(Of Double)

    Private total_Probability__cFieldSpecified As Boolean

    Private trade_show_Report__cField As String

    Private trade_show_Report__rField As Trade_show_Report__c

    Private tradeshow_Info__cField As String

    ''' <summary>
    ''' The only nested object here with no String companion field, so it can be sent or read only
    ''' as a whole nested element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    Private weighted_Amount__cField As System.Nullable(Of Double)

    Private weighted_Amount__cFieldSpecified As Boolean

    ''' <summary>
    ''' From here on the names start in lower case. No ElementName is given, so each XML element
    ''' name is the property name exactly as spelled, and renaming or recasing a property changes
    ''' the element it reads and writes even though the language ignores case.
    ''' </summary>
    Private application__cField As String

    Private application_mixed_production__cField As String

    Private capacity__cField As System.Nullable(Of Double)

    Private capacity__cFieldSpecified As Boolean

    Private competition_concept__cField As String

    Private endcustomer_Opportunities1__rField As QueryResult

    Private endcustomer_opportunity__cField As String

    Private endcustomer_opportunity__rField As Opportunity

    ''' <summary>
    ''' Stored as plain text; nothing here checks that the value is unique or non-empty.
    ''' </summary>
    Private extern_Id__cField As String

    Private flag__cField As String

    Private grand_total__cField As System.Nullable(Of Double)

    Private grand_total__cFieldSpecified As Boolean

    Private image_concept_status__cField As String

    Private inherit_probability__cField As System.Nullable(Of Boolean)

    Private inherit_probability__cFieldSpecified As Boolean

    Private installed_Product__cField As String

    Private installed_Product__rField As installed_product__c

    Private installierte_Produkte__rField As QueryResult

    Private intercompanyOpp__cField As String

    ''' <summary>
    ''' Unlike the other __c and __r pairs, the String intercompanyOpp__cField is paired with a
    ''' QueryResult rather than a single nested record, so its __r side is read as a result object.
    ''' </summary>
    Private intercompanyOpp__rField As QueryResult

    Private shift__cField As String

    Private shm_additional_information__cField As String

    ''' <summary>
    ''' Each from and to bound of the shm_ ranges is a separate Double with its own flag. No check
    ''' keeps from at or below to, and raising only one flag sends only that bound.
    ''' </summary>
    Private shm_price_budget_from__cField As System.Nullable(Of Double)

    Private shm_price_budget_from__cFieldSpecified As Boolean

    Private shm_price_budget_to__cField As System.Nullable(Of Double)

    Private shm_price_budget_to__cFieldSpecified As Boolean

    Private shm_year_of_manufacture_from__cField As System.Nullable(Of Double)

    Private shm_year_of_manufacture_from__cFieldSpecified As Boolean

    Private shm_year_of_manufacture_to__cField As System.Nullable(Of Double)

    Private shm_year_of_manufacture_to__cFieldSpecified As Boolean

    Private time_account_opened__cField As System.Nullable(Of Boolean)

    Private time_account_opened__cFieldSpecified As Boolean

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to create instances while reading.
    ''' It runs only the sObject constructor, so every field here starts as Nothing and every
    ''' Specified flag as False.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' With IsNullable True a Nothing Account is written as an xsi:nil element rather than omitted.
    ''' The getter returns the stored reference itself, so changes made through it to the nested
    ''' Account show up here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set(value As Account)
            Me.accountField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AccountId() As String
        Get
            Return Me.accountIdField
        End Get
        Set(value As String)
            Me.accountIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AccountPartners() As QueryResult
        Get
            Return Me.accountPartnersField
        End Get
        Set(value As QueryResult)
            Me.accountPartnersField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ActivityHistories() As QueryResult
        Get
            Return Me.activityHistoriesField
        End Get
        Set(value As QueryResult)
            Me.activityHistoriesField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer pairs this property with AmountSpecified by name. Reading
    ''' &lt;Amount&gt;1500&lt;/Amount&gt; sets Amount to 1500.0 and AmountSpecified to True; when
    ''' the element is missing both keep their defaults.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Amount() As System.Nullable(Of Double)
        Get
            Return Me.amountField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.amountField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself off the wire. Worked cases: Amount 1500.0 with the flag
    ''' False writes nothing; with the flag True it writes &lt;Amount&gt;1500&lt;/Amount&gt;; Amount
    ''' Nothing with the flag True writes an xsi:nil element, which is how an explicit empty value
    ''' is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AmountSpecified() As Boolean
        Get
            Return Me.amountFieldSpecified
        End Get
        Set(value As Boolean)
            Me.amountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set(value As QueryResult)
            Me.attachedContentDocumentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set(value As QueryResult)
            Me.attachedContentNotesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set(value As QueryResult)
            Me.attachmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Buyer__c() As String
        Get
            Return Me.buyer__cField
        End Get
        Set(value As String)
            Me.buyer__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Buyer__r() As Account
        Get
            Return Me.buyer__rField
        End Get
        Set(value As Account)
            Me.buyer__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Campaign() As Campaign
        Get
            Return Me.campaignField
        End Get
        Set(value As Campaign)
            Me.campaignField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CampaignId() As String
        Get
            Return Me.campaignIdField
        End Get
        Set(value As String)
            Me.campaignIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_Budget__c() As String
        Get
            Return Me.chanceRadar_Budget__cField
        End Get
        Set(value As String)
            Me.chanceRadar_Budget__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_Commitment__c() As String
        Get
            Return Me.chanceRadar_Commitment__cField
        End Get
        Set(value As String)
            Me.chanceRadar_Commitment__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_Decision__c() As String
        Get
            Return Me.chanceRadar_Decision__cField
        End Get
        Set(value As String)
            Me.chanceRadar_Decision__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_ImportantRival__c() As String
        Get
            Return Me.chanceRadar_ImportantRival__cField
        End Get
        Set(value As String)
            Me.chanceRadar_ImportantRival__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_Problem__c() As String
        Get
            Return Me.chanceRadar_Problem__cField
        End Get
        Set(value As String)
            Me.chanceRadar_Problem__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_Solution__c() As String
        Get
            Return Me.chanceRadar_Solution__cField
        End Get
        Set(value As String)
            Me.chanceRadar_Solution__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_TimeFrame__c() As String
        Get
            Return Me.chanceRadar_TimeFrame__cField
        End Get
        Set(value As String)
            Me.chanceRadar_TimeFrame__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ChanceRadar_USPs__c() As String
        Get
            Return Me.chanceRadar_USPs__cField
        End Get
        Set(value As String)
            Me.chanceRadar_USPs__cField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType date makes the serializer write only the calendar part, so a value at 14:30 is sent
    ''' as its date alone and reads back at midnight.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True)> _
    Public Property CloseDate() As System.Nullable(Of Date)
        Get
            Return Me.closeDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.closeDateField = value
        End Set
    End Property

    ''' <summary>
    ''' A value read from a response turns this flag True. Clearing CloseDate to Nothing afterwards
    ''' still sends an xsi:nil element unless this flag is set back to False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CloseDateSpecified() As Boolean
        Get
            Return Me.closeDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.closeDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set(value As QueryResult)
            Me.combinedAttachmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Competitor_Modell__c() As String
        Get
            Return Me.competitor_Modell__cField
        End Get
        Set(value As String)
            Me.competitor_Modell__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Competitor_Price__c() As System.Nullable(Of Double)
        Get
            Return Me.competitor_Price__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.competitor_Price__cField = value
        End Set
    End Property

    ''' <summary>
    ''' The flag name is the value property's name plus Specified, which is how the serializer finds
    ''' it. Renaming Competitor_Price__c without renaming this flag would leave the element always
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Competitor_Price__cSpecified() As Boolean
        Get
            Return Me.competitor_Price__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.competitor_Price__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Competitor__c() As String
        Get
            Return Me.competitor__cField
        End Get
        Set(value As String)
            Me.competitor__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Concept_state__c() As String
        Get
            Return Me.concept_state__cField
        End Get
        Set(value As String)
            Me.concept_state__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set(value As QueryResult)
            Me.contentDocumentLinksField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(value As String)
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set(value As String)
            Me.currencyIsoCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property DB_Competitor__c() As String
        Get
            Return Me.dB_Competitor__cField
        End Get
        Set(value As String)
            Me.dB_Competitor__cField = value
        End Set
    End Property

    ''' <summary>
    ''' The text is stored whole. The serializer escapes markup characters such as &lt; and &amp;
    ''' when writing, so callers pass plain text and not text that is already XML-escaped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(value As String)
            Me.descriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set(value As QueryResult)
            Me.emailsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set(value As QueryResult)
            Me.eventRelationsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Events() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set(value As QueryResult)
            Me.eventsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set(value As QueryResult)
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set(value As QueryResult)
            Me.feedsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Finanzierungspl_ne__r() As QueryResult
        Get
            Return Me.finanzierungspl_ne__rField
        End Get
        Set(value As QueryResult)
            Me.finanzierungspl_ne__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Fiscal() As String
        Get
            Return Me.fiscalField
        End Get
        Set(value As String)
            Me.fiscalField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing limits the value to a particular range; any Integer, including 0 or a negative
    ''' number, is stored and, with FiscalQuarterSpecified True, sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FiscalQuarter() As System.Nullable(Of Integer)
        Get
            Return Me.fiscalQuarterField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.fiscalQuarterField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FiscalQuarterSpecified() As Boolean
        Get
            Return Me.fiscalQuarterFieldSpecified
        End Get
        Set(value As Boolean)
            Me.fiscalQuarterFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property FiscalYear() As System.Nullable(Of Integer)
        Get
            Return Me.fiscalYearField
        End Get
        Set(value As System.Nullable(Of Integer))
            Me.fiscalYearField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FiscalYearSpecified() As Boolean
        Get
            Return Me.fiscalYearFieldSpecified
        End Get
        Set(value As Boolean)
            Me.fiscalYearFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ForecastCategory() As String
        Get
            Return Me.forecastCategoryField
        End Get
        Set(value As String)
            Me.forecastCategoryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ForecastCategoryName() As String
        Get
            Return Me.forecastCategoryNameField
        End Get
        Set(value As String)
            Me.forecastCategoryNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property HasOpenActivity() As System.Nullable(Of Boolean)
        Get
            Return Me.hasOpenActivityField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.hasOpenActivityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property HasOpenActivitySpecified() As Boolean
        Get
            Return Me.hasOpenActivityFieldSpecified
        End Get
        Set(value As Boolean)
            Me.hasOpenActivityFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property HasOpportunityLineItem() As System.Nullable(Of Boolean)
        Get
            Return Me.hasOpportunityLineItemField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.hasOpportunityLineItemField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property HasOpportunityLineItemSpecified() As Boolean
        Get
            Return Me.hasOpportunityLineItemFieldSpecified
        End Get
        Set(value As Boolean)
            Me.hasOpportunityLineItemFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property HasOverdueTask() As System.Nullable(Of Boolean)
        Get
            Return Me.hasOverdueTaskField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.hasOverdueTaskField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property HasOverdueTaskSpecified() As Boolean
        Get
            Return Me.hasOverdueTaskFieldSpecified
        End Get
        Set(value As Boolean)
            Me.hasOverdueTaskFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set(value As QueryResult)
            Me.historiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsClosed() As System.Nullable(Of Boolean)
        Get
            Return Me.isClosedField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.isClosedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsClosedSpecified() As Boolean
        Get
            Return Me.isClosedFieldSpecified
        End Get
        Set(value As Boolean)
            Me.isClosedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsWon() As System.Nullable(Of Boolean)
        Get
            Return Me.isWonField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.isWonField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsWonSpecified() As Boolean
        Get
            Return Me.isWonFieldSpecified
        End Get
        Set(value As Boolean)
            Me.isWonFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True)> _
    Public Property LastActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.lastActivityDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.lastActivityDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastActivityDateSpecified() As Boolean
        Get
            Return Me.lastActivityDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastActivityDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.lastReferencedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.lastViewedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set(value As Boolean)
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Last_stage__c() As String
        Get
            Return Me.last_stage__cField
        End Get
        Set(value As String)
            Me.last_stage__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Free text with no list check; an unknown value is stored and sent as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LeadSource() As String
        Get
            Return Me.leadSourceField
        End Get
        Set(value As String)
            Me.leadSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set(value As QueryResult)
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Loss_Reason_Comment__c() As String
        Get
            Return Me.loss_Reason_Comment__cField
        End Get
        Set(value As String)
            Me.loss_Reason_Comment__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Loss_Reason_Detail__c() As String
        Get
            Return Me.loss_Reason_Detail__cField
        End Get
        Set(value As String)
            Me.loss_Reason_Detail__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Loss_Reason__c() As String
        Get
            Return Me.loss_Reason__cField
        End Get
        Set(value As String)
            Me.loss_Reason__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Mainopportunity__c() As String
        Get
            Return Me.mainopportunity__cField
        End Get
        Set(value As String)
            Me.mainopportunity__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this does not change Mainopportunity__c. To point at another record by text only,
    ''' set the String and leave this Nothing, which still writes an xsi:nil element for it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Mainopportunity__r() As Opportunity
        Get
            Return Me.mainopportunity__rField
        End Get
        Set(value As Opportunity)
            Me.mainopportunity__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Meeting_Reports1__r() As QueryResult
        Get
            Return Me.meeting_Reports1__rField
        End Get
        Set(value As QueryResult)
            Me.meeting_Reports1__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Meeting_Reports2__r() As QueryResult
        Get
            Return Me.meeting_Reports2__rField
        End Get
        Set(value As QueryResult)
            Me.meeting_Reports2__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Meeting_Reports__r() As QueryResult
        Get
            Return Me.meeting_Reports__rField
        End Get
        Set(value As QueryResult)
            Me.meeting_Reports__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Messeberichte__r() As QueryResult
        Get
            Return Me.messeberichte__rField
        End Get
        Set(value As QueryResult)
            Me.messeberichte__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            Me.nameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set(value As QueryResult)
            Me.notesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set(value As QueryResult)
            Me.notesAndAttachmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set(value As QueryResult)
            Me.openActivitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Opportunities__r() As QueryResult
        Get
            Return Me.opportunities__rField
        End Get
        Set(value As QueryResult)
            Me.opportunities__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpportunityCompetitors() As QueryResult
        Get
            Return Me.opportunityCompetitorsField
        End Get
        Set(value As QueryResult)
            Me.opportunityCompetitorsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpportunityContactRoles() As QueryResult
        Get
            Return Me.opportunityContactRolesField
        End Get
        Set(value As QueryResult)
            Me.opportunityContactRolesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpportunityHistories() As QueryResult
        Get
            Return Me.opportunityHistoriesField
        End Get
        Set(value As QueryResult)
            Me.opportunityHistoriesField = value
        End Set
    End Property

    ''' <summary>
    ''' This result and HasOpportunityLineItem are set independently. Receiving a non-empty result
    ''' does not raise HasOpportunityLineItem, which keeps whatever value it was given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpportunityLineItems() As QueryResult
        Get
            Return Me.opportunityLineItemsField
        End Get
        Set(value As QueryResult)
            Me.opportunityLineItemsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpportunityPartnersFrom() As QueryResult
        Get
            Return Me.opportunityPartnersFromField
        End Get
        Set(value As QueryResult)
            Me.opportunityPartnersFromField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpportunitySource__c() As String
        Get
            Return Me.opportunitySource__cField
        End Get
        Set(value As String)
            Me.opportunitySource__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OpportunityTeamMembers() As QueryResult
        Get
            Return Me.opportunityTeamMembersField
        End Get
        Set(value As QueryResult)
            Me.opportunityTeamMembersField = value
        End Set
    End Property

    ''' <summary>
    ''' A String distinct from any identifier in the sObject base; this class never copies one into
    ''' the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Opportunity_ID__c() As String
        Get
            Return Me.opportunity_ID__cField
        End Get
        Set(value As String)
            Me.opportunity_ID__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set(value As User)
            Me.ownerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set(value As String)
            Me.ownerIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set(value As QueryResult)
            Me.parentEntitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Partners() As QueryResult
        Get
            Return Me.partnersField
        End Get
        Set(value As QueryResult)
            Me.partnersField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Pricebook2() As Pricebook2
        Get
            Return Me.pricebook2Field
        End Get
        Set(value As Pricebook2)
            Me.pricebook2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Pricebook2Id() As String
        Get
            Return Me.pricebook2IdField
        End Get
        Set(value As String)
            Me.pricebook2IdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Probability() As System.Nullable(Of Double)
        Get
            Return Me.probabilityField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.probabilityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ProbabilitySpecified() As Boolean
        Get
            Return Me.probabilityFieldSpecified
        End Get
        Set(value As Boolean)
            Me.probabilityFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Probability_ChanceRadar__c() As System.Nullable(Of Double)
        Get
            Return Me.probability_ChanceRadar__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.probability_ChanceRadar__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Probability_ChanceRadar__cSpecified() As Boolean
        Get
            Return Me.probability_ChanceRadar__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.probability_ChanceRadar__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Probability_of_investment__c() As String
        Get
            Return Me.probability_of_investment__cField
        End Get
        Set(value As String)
            Me.probability_of_investment__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set(value As QueryResult)
            Me.processInstancesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set(value As QueryResult)
            Me.processStepsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Product_Categor__c() As String
        Get
            Return Me.product_Categor__cField
        End Get
        Set(value As String)
            Me.product_Categor__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Product_Unit__c() As String
        Get
            Return Me.product_Unit__cField
        End Get
        Set(value As String)
            Me.product_Unit__cField = value
        End Set
    End Property

    ''' <summary>
    ''' To send False explicitly, assign False and set Project_protection_granted__cSpecified to
    ''' True. Assigning False alone leaves the element out, which a reader cannot tell apart from a
    ''' value never set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Project_protection_granted__c() As System.Nullable(Of Boolean)
        Get
            Return Me.project_protection_granted__cField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.project_protection_granted__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Project_protection_granted__cSpecified() As Boolean
        Get
            Return Me.project_protection_granted__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.project_protection_granted__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Project_protections__r() As QueryResult
        Get
            Return Me.project_protections__rField
        End Get
        Set(value As QueryResult)
            Me.project_protections__rField = value
        End Set
    End Property

    ''' <summary>
    ''' SyncedQuote and SyncedQuoteId are not looked up in this result; all three are filled and
    ''' read separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Quotes() As QueryResult
        Get
            Return Me.quotesField
        End Get
        Set(value As QueryResult)
            Me.quotesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set(value As QueryResult)
            Me.recordAssociatedGroupsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RecordType() As RecordType
        Get
            Return Me.recordTypeField
        End Get
        Set(value As RecordType)
            Me.recordTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RecordTypeId() As String
        Get
            Return Me.recordTypeIdField
        End Get
        Set(value As String)
            Me.recordTypeIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Sales_Rep_Manager__c() As String
        Get
            Return Me.sales_Rep_Manager__cField
        End Get
        Set(value As String)
            Me.sales_Rep_Manager__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Sales_Rep_Manager__r() As User
        Get
            Return Me.sales_Rep_Manager__rField
        End Get
        Set(value As User)
            Me.sales_Rep_Manager__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Sales_Rep__c() As String
        Get
            Return Me.sales_Rep__cField
        End Get
        Set(value As String)
            Me.sales_Rep__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Sales_Rep__r() As Sales_Rep__c
        Get
            Return Me.sales_Rep__rField
        End Get
        Set(value As Sales_Rep__c)
            Me.sales_Rep__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Shares() As QueryResult
        Get
            Return Me.sharesField
        End Get
        Set(value As QueryResult)
            Me.sharesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property StageName() As String
        Get
            Return Me.stageNameField
        End Get
        Set(value As String)
            Me.stageNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SyncedQuote() As Quote
        Get
            Return Me.syncedQuoteField
        End Get
        Set(value As Quote)
            Me.syncedQuoteField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SyncedQuoteId() As String
        Get
            Return Me.syncedQuoteIdField
        End Get
        Set(value As String)
            Me.syncedQuoteIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as xs:dateTime like CreatedDate. Assigning a new value does not update
    ''' LastModifiedDate or the other timestamps, which stay as assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set(value As QueryResult)
            Me.tagsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set(value As QueryResult)
            Me.taskRelationsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set(value As QueryResult)
            Me.tasksField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set(value As QueryResult)
            Me.topicAssignmentsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Total_Probability__c() As System.Nullable(Of Double)
        Get
            Return Me.total_Probability__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.total_Probability__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Total_Probability__cSpecified() As Boolean
        Get
            Return Me.total_Probability__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.total_Probability__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Trade_show_Report__c() As String
        Get
            Return Me.trade_show_Report__cField
        End Get
        Set(value As String)
            Me.trade_show_Report__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Trade_show_Report__r() As Trade_show_Report__c
        Get
            Return Me.trade_show_Report__rField
        End Get
        Set(value As Trade_show_Report__c)
            Me.trade_show_Report__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Tradeshow_Info__c() As String
        Get
            Return Me.tradeshow_Info__cField
        End Get
        Set(value As String)
            Me.tradeshow_Info__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set(value As UserRecordAccess)
            Me.userRecordAccessField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: Amount 1000 with Probability 25 does not make this 250; the property returns only
    ''' what was last assigned or read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Weighted_Amount__c() As System.Nullable(Of Double)
        Get
            Return Me.weighted_Amount__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.weighted_Amount__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Weighted_Amount__cSpecified() As Boolean
        Get
            Return Me.weighted_Amount__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.weighted_Amount__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property application__c() As String
        Get
            Return Me.application__cField
        End Get
        Set(value As String)
            Me.application__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property application_mixed_production__c() As String
        Get
            Return Me.application_mixed_production__cField
        End Get
        Set(value As String)
            Me.application_mixed_production__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Double, so a whole number such as 5 is written as 5 without a decimal point, and a
    ''' fractional value such as 5.5 is accepted as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property capacity__c() As System.Nullable(Of Double)
        Get
            Return Me.capacity__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.capacity__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property capacity__cSpecified() As Boolean
        Get
            Return Me.capacity__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.capacity__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property competition_concept__c() As String
        Get
            Return Me.competition_concept__cField
        End Get
        Set(value As String)
            Me.competition_concept__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property endcustomer_Opportunities1__r() As QueryResult
        Get
            Return Me.endcustomer_Opportunities1__rField
        End Get
        Set(value As QueryResult)
            Me.endcustomer_Opportunities1__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property endcustomer_opportunity__c() As String
        Get
            Return Me.endcustomer_opportunity__cField
        End Get
        Set(value As String)
            Me.endcustomer_opportunity__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Same nesting rule as Mainopportunity__r: the assigned Opportunity is written in full inside
    ''' this one, so it must not be this instance or contain it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property endcustomer_opportunity__r() As Opportunity
        Get
            Return Me.endcustomer_opportunity__rField
        End Get
        Set(value As Opportunity)
            Me.endcustomer_opportunity__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property extern_Id__c() As String
        Get
            Return Me.extern_Id__cField
        End Get
        Set(value As String)
            Me.extern_Id__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property flag__c() As String
        Get
            Return Me.flag__cField
        End Get
        Set(value As String)
            Me.flag__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property grand_total__c() As System.Nullable(Of Double)
        Get
            Return Me.grand_total__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.grand_total__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property grand_total__cSpecified() As Boolean
        Get
            Return Me.grand_total__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.grand_total__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property image_concept_status__c() As String
        Get
            Return Me.image_concept_status__cField
        End Get
        Set(value As String)
            Me.image_concept_status__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property inherit_probability__c() As System.Nullable(Of Boolean)
        Get
            Return Me.inherit_probability__cField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.inherit_probability__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property inherit_probability__cSpecified() As Boolean
        Get
            Return Me.inherit_probability__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.inherit_probability__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property installed_Product__c() As String
        Get
            Return Me.installed_Product__cField
        End Get
        Set(value As String)
            Me.installed_Product__cField = value
        End Set
    End Property

    ''' <summary>
    ''' The nested object's type name differs from this property's name only in letter case; the
    ''' separate String installed_Product__c is not updated from it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property installed_Product__r() As installed_product__c
        Get
            Return Me.installed_Product__rField
        End Get
        Set(value As installed_product__c)
            Me.installed_Product__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property installierte_Produkte__r() As QueryResult
        Get
            Return Me.installierte_Produkte__rField
        End Get
        Set(value As QueryResult)
            Me.installierte_Produkte__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property intercompanyOpp__c() As String
        Get
            Return Me.intercompanyOpp__cField
        End Get
        Set(value As String)
            Me.intercompanyOpp__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property intercompanyOpp__r() As QueryResult
        Get
            Return Me.intercompanyOpp__rField
        End Get
        Set(value As QueryResult)
            Me.intercompanyOpp__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property shift__c() As String
        Get
            Return Me.shift__cField
        End Get
        Set(value As String)
            Me.shift__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property shm_additional_information__c() As String
        Get
            Return Me.shm_additional_information__cField
        End Get
        Set(value As String)
            Me.shm_additional_information__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: a from value of 5000 and a to value of 3000, with both flags True, are both sent as
    ''' given; nothing here swaps or rejects them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property shm_price_budget_from__c() As System.Nullable(Of Double)
        Get
            Return Me.shm_price_budget_from__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.shm_price_budget_from__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property shm_price_budget_from__cSpecified() As Boolean
        Get
            Return Me.shm_price_budget_from__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.shm_price_budget_from__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property shm_price_budget_to__c() As System.Nullable(Of Double)
        Get
            Return Me.shm_price_budget_to__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.shm_price_budget_to__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property shm_price_budget_to__cSpecified() As Boolean
        Get
            Return Me.shm_price_budget_to__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.shm_price_budget_to__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property shm_year_of_manufacture_from__c() As System.Nullable(Of Double)
        Get
            Return Me.shm_year_of_manufacture_from__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.shm_year_of_manufacture_from__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property shm_year_of_manufacture_from__cSpecified() As Boolean
        Get
            Return Me.shm_year_of_manufacture_from__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.shm_year_of_manufacture_from__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property shm_year_of_manufacture_to__c() As System.Nullable(Of Double)
        Get
            Return Me.shm_year_of_manufacture_to__cField
        End Get
        Set(value As System.Nullable(Of Double))
            Me.shm_year_of_manufacture_to__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property shm_year_of_manufacture_to__cSpecified() As Boolean
        Get
            Return Me.shm_year_of_manufacture_to__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.shm_year_of_manufacture_to__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other Nullable(Of Boolean) values, Nothing, False and True are all distinct here,
    ''' and only the flag below decides whether any of them is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property time_account_opened__c() As System.Nullable(Of Boolean)
        Get
            Return Me.time_account_opened__cField
        End Get
        Set(value As System.Nullable(Of Boolean))
            Me.time_account_opened__cField = value
        End Set
    End Property

    ''' <summary>
    ''' After a read, this flag tells an absent element (False, with the value left Nothing) apart
    ''' from one that arrived with a value (True). Leave it as read when echoing the record back, or
    ''' the element will be dropped or added.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property time_account_opened__cSpecified() As Boolean
        Get
            Return Me.time_account_opened__cFieldSpecified
        End Get
        Set(value As Boolean)
            Me.time_account_opened__cFieldSpecified = value
        End Set
    End Property
End Class
