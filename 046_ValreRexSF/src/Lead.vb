' Holds one Lead record's values so that XmlSerializer can read and write them as XML in the
' enterprise sObject SOAP namespace. Every public property is a plain get/set over its own private
' field, with no validation, conversion or side effects. Value-type properties (Boolean, Double,
' Date, Integer) are wrapped in Nullable and paired with an XxxSpecified flag, and that flag
' decides whether the element appears in the XML at all. String and object-typed properties have
' no flag and are written as nil elements when they are Nothing. A caller building a Lead to send
' must therefore set both a value and its flag, and a caller reading one back should check the
' flag before trusting the value. Related records appear either as single typed objects, often
' beside a matching Id string, or as QueryResult collections, and this class keeps none of these
' pairs in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlType places the type in the urn namespace, so the serializer namespace-qualifies the child
''' elements it writes and expects the same namespace when reading. Serializable lets the runtime
''' formatter copy every private field, including the Specified flags. DebuggerStepThrough makes the
''' debugger step over these accessors, so breakpoints belong in the calling code.
''' DesignerCategory("code") makes the IDE open the file as code rather than in a component
''' designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Lead
    Inherits sObject
    
    ''' <summary>
    ''' Each backing field serves exactly one public property and is touched only by that property's
    ''' accessors. XmlSerializer reads and writes the public properties, so renaming a field leaves
    ''' the XML unchanged. The runtime formatter enabled by Serializable stores field names,
    ''' however, so renaming a field breaks reading binary data written before the rename.
    ''' </summary>
    Private acceptedEventRelationsField As QueryResult
    
    ''' <summary>
    ''' String fields start as Nothing. An unassigned string therefore goes out as an element marked
    ''' xsi:nil rather than being left out. An empty string is different: it is written as an
    ''' element with no content, and the receiver sees the two cases differently.
    ''' </summary>
    Private account_Classification__cField As String
    
    ''' <summary>
    ''' A Nullable(Of Boolean) has three states: Nothing, False and True. Code that reads it with
    ''' GetValueOrDefault merges Nothing into False and loses the difference a nil element carried.
    ''' </summary>
    Private action1__cField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' A new instance starts with this flag False. Until something sets it, the Action1__c element
    ''' is not written, no matter what the value field holds.
    ''' </summary>
    Private action1__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Action2 to Action5 repeat the Action1 layout field for field. Each value/flag pair is
    ''' independent, so switching on one flag leaves the others untouched, and each must be set on
    ''' its own.
    ''' </summary>
    Private action2__cField As System.Nullable(Of Boolean)
    
    Private action2__cFieldSpecified As Boolean
    
    Private action3__cField As System.Nullable(Of Boolean)
    
    Private action3__cFieldSpecified As Boolean
    
    Private action4__cField As System.Nullable(Of Boolean)
    
    Private action4__cFieldSpecified As Boolean
    
    Private action5__cField As System.Nullable(Of Boolean)
    
    Private action5__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each collection of related records is held as a single QueryResult reference rather than as
    ''' a list. Nothing in this class pages, merges or counts its contents.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    ''' <summary>
    ''' The matching property is date-typed in XML, so only the calendar day survives a write and
    ''' read back. Any time of day placed in this field is dropped when the record is serialized.
    ''' </summary>
    Private activity_Due_Date__cField As System.Nullable(Of Date)
    
    Private activity_Due_Date__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored as a binary Double, so a decimal amount such as 0.1 is held only approximately.
    ''' Compare values with a tolerance, not with strict equality.
    ''' </summary>
    Private annualRevenueField As System.Nullable(Of Double)
    
    Private annualRevenueFieldSpecified As Boolean
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' Unlike the converted-record references further down, this related record has no Id string
    ''' beside it in this class. The object is the only place the link is held here.
    ''' </summary>
    Private campaignField As Campaign
    
    Private campaignMembersField As QueryResult
    
    ''' <summary>
    ''' City2__c and City__c are separate fields. Nothing here copies one into the other or falls
    ''' back from one to the other when one is empty.
    ''' </summary>
    Private city2__cField As String
    
    Private city__cField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private companyField As String
    
    Private company_Number__cField As String
    
    Private contact_E_Mail__cField As String
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' This object and convertedAccountIdField are stored separately. Assigning one never updates
    ''' the other, so code that changes the link must set both or accept that they may disagree.
    ''' </summary>
    Private convertedAccountField As Account
    
    Private convertedAccountIdField As String
    
    Private convertedContactField As Contact
    
    Private convertedContactIdField As String
    
    ''' <summary>
    ''' Like the activity due date, this is written as a date-only element, so its time of day does
    ''' not survive serialization.
    ''' </summary>
    Private convertedDateField As System.Nullable(Of Date)
    
    Private convertedDateFieldSpecified As Boolean
    
    Private convertedOpportunityField As Opportunity
    
    Private convertedOpportunityIdField As String
    
    ''' <summary>
    ''' The length values are Doubles even though a length is a count. The class keeps whatever
    ''' number it is given, fractional or negative, with no rounding or range check.
    ''' </summary>
    Private countryLength__cField As System.Nullable(Of Double)
    
    Private countryLength__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as a String, not a Boolean. No parsing happens here, so any text returned for it passes
    ''' through unchanged, and code that tests it must compare strings itself.
    ''' </summary>
    Private countryOK__cField As String
    
    Private countryRegionLength__cField As System.Nullable(Of Double)
    
    Private countryRegionLength__cFieldSpecified As Boolean
    
    Private countryRegionOK__cField As String
    
    Private country__cField As String
    
    Private country_region__cField As String
    
    ''' <summary>
    ''' CreatedBy and LastModifiedBy are typed as User. Owner further down uses a different type, so
    ''' code cannot treat the three alike.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' This date has no DataType override on its property. It is written as a full xs:dateTime, so
    ''' hours and minutes survive, unlike the date-only fields.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private customer_Corros__cField As String
    
    Private customer_Number__cField As String
    
    ''' <summary>
    ''' Date-only on the wire as well. Even if a caller stores a time here, the serialized form
    ''' carries only the day.
    ''' </summary>
    Private dB_Created_Date_without_Time__cField As System.Nullable(Of Date)
    
    Private dB_Created_Date_without_Time__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Double with no range rule. A negative or fractional value is stored and sent as given.
    ''' </summary>
    Private dB_Lead_Age__cField As System.Nullable(Of Double)
    
    Private dB_Lead_Age__cFieldSpecified As Boolean
    
    Private decision_period__cField As String
    
    Private declinedEventRelationsField As QueryResult
    
    ''' <summary>
    ''' The standard description string. It is a different field from description__cField near the
    ''' end of the list, and each has its own element.
    ''' </summary>
    Private descriptionField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailField As String
    
    Private emailBouncedDateField As System.Nullable(Of Date)
    
    Private emailBouncedDateFieldSpecified As Boolean
    
    Private emailBouncedReasonField As String
    
    Private emailMessageRelationsField As QueryResult
    
    Private emailStatusesField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventWhoRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private faxField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private firstNameField As String
    
    Private function__cField As String
    
    ''' <summary>
    ''' The HH_ group is eight Nullable(Of Double) values, each with its own Specified flag. They
    ''' are not summed, cross-checked or limited to any range in this class, so each one is sent or
    ''' left out purely on its own flag.
    ''' </summary>
    Private hH_1_BAZ__cField As System.Nullable(Of Double)
    
    Private hH_1_BAZ__cFieldSpecified As Boolean
    
    Private hH_2_KAM__cField As System.Nullable(Of Double)
    
    Private hH_2_KAM__cFieldSpecified As Boolean
    
    Private hH_3_DBS__cField As System.Nullable(Of Double)
    
    Private hH_3_DBS__cFieldSpecified As Boolean
    
    Private hH_4_PK__cField As System.Nullable(Of Double)
    
    Private hH_4_PK__cFieldSpecified As Boolean
    
    Private hH_5_Automatisierung__cField As System.Nullable(Of Double)
    
    Private hH_5_Automatisierung__cFieldSpecified As Boolean
    
    Private hH_Ersatzteile__cField As System.Nullable(Of Double)
    
    Private hH_Ersatzteile__cFieldSpecified As Boolean
    
    Private hH_GB_Maschinen__cField As System.Nullable(Of Double)
    
    Private hH_GB_Maschinen__cFieldSpecified As Boolean
    
    Private hH_Service__cField As System.Nullable(Of Double)
    
    Private hH_Service__cFieldSpecified As Boolean
    
    Private handy__cField As String
    
    Private historiesField As QueryResult
    
    Private homepage__cField As String
    
    Private house_number__cField As String
    
    Private industryField As String
    
    ''' <summary>
    ''' The Interest fields come in plain and _H pairs for numbers 1 to 17, and only as _H for 18 to
    ''' 23. They are declared in text order, so 10 to 17 come before 1 and 2. Search for a member by
    ''' its full name rather than scanning by number.
    ''' </summary>
    Private interest10_H__cField As System.Nullable(Of Boolean)
    
    Private interest10_H__cFieldSpecified As Boolean
    
    Private interest10__cField As System.Nullable(Of Boolean)
    
    Private interest10__cFieldSpecified As Boolean
    
    Private interest11_H__cField As System.Nullable(Of Boolean)
    
    Private interest11_H__cFieldSpecified As Boolean
    
    Private interest11__cField As System.Nullable(Of Boolean)
    
    Private interest11__cFieldSpecified As Boolean
    
    Private interest12_H__cField As System.Nullable(Of Boolean)
    
    Private interest12_H__cFieldSpecified As Boolean
    
    Private interest12__cField As System.Nullable(Of Boolean)
    
    Private interest12__cFieldSpecified As Boolean
    
    Private interest13_H__cField As System.Nullable(Of Boolean)
    
    Private interest13_H__cFieldSpecified As Boolean
    
    Private interest13__cField As System.Nullable(Of Boolean)
    
    Private interest13__cFieldSpecified As Boolean
    
    Private interest14_H__cField As System.Nullable(Of Boolean)
    
    Private interest14_H__cFieldSpecified As Boolean
    
    Private interest14__cField As System.Nullable(Of Boolean)
    
    Private interest14__cFieldSpecified As Boolean
    
    Private interest15_H__cField As System.Nullable(Of Boolean)
    
    Private interest15_H__cFieldSpecified As Boolean
    
    Private interest15__cField As System.Nullable(Of Boolean)
    
    Private interest15__cFieldSpecified As Boolean
    
    Private interest16_H__cField As System.Nullable(Of Boolean)
    
    Private interest16_H__cFieldSpecified As Boolean
    
    Private interest16__cField As System.Nullable(Of Boolean)
    
    Private interest16__cFieldSpecified As Boolean
    
    Private interest17_H__cField As System.Nullable(Of Boolean)
    
    Private interest17_H__cFieldSpecified As Boolean
    
    Private interest17__cField As System.Nullable(Of Boolean)
    
    Private interest17__cFieldSpecified As Boolean
    
    Private interest18_H__cField As System.Nullable(Of Boolean)
    
    Private interest18_H__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Interest19_H is followed by Interest1_H because of the text ordering. The single-digit
    ''' numbers begin here, not at the top of the group.
    ''' </summary>
    Private interest19_H__cField As System.Nullable(Of Boolean)
    
    Private interest19_H__cFieldSpecified As Boolean
    
    Private interest1_H__cField As System.Nullable(Of Boolean)
    
    Private interest1_H__cFieldSpecified As Boolean
    
    Private interest1__cField As System.Nullable(Of Boolean)
    
    Private interest1__cFieldSpecified As Boolean
    
    Private interest20_H__cField As System.Nullable(Of Boolean)
    
    Private interest20_H__cFieldSpecified As Boolean
    
    Private interest21_H__cField As System.Nullable(Of Boolean)
    
    Private interest21_H__cFieldSpecified As Boolean
    
    Private interest22_H__cField As System.Nullable(Of Boolean)
    
    Private interest22_H__cFieldSpecified As Boolean
    
    Private interest23_H__cField As System.Nullable(Of Boolean)
    
    Private interest23_H__cFieldSpecified As Boolean
    
    Private interest2_H__cField As System.Nullable(Of Boolean)
    
    Private interest2_H__cFieldSpecified As Boolean
    
    Private interest2__cField As System.Nullable(Of Boolean)
    
    Private interest2__cFieldSpecified As Boolean
    
    Private interest3_H__cField As System.Nullable(Of Boolean)
    
    Private interest3_H__cFieldSpecified As Boolean
    
    Private interest3__cField As System.Nullable(Of Boolean)
    
    Private interest3__cFieldSpecified As Boolean
    
    Private interest4_H__cField As System.Nullable(Of Boolean)
    
    Private interest4_H__cFieldSpecified As Boolean
    
    Private interest4__cField As System.Nullable(Of Boolean)
    
    Private interest4__cFieldSpecified As Boolean
    
    Private interest5_H__cField As System.Nullable(Of Boolean)
    
    Private interest5_H__cFieldSpecified As Boolean
    
    Private interest5__cField As System.Nullable(Of Boolean)
    
    Private interest5__cFieldSpecified As Boolean
    
    Private interest6_H__cField As System.Nullable(Of Boolean)
    
    Private interest6_H__cFieldSpecified As Boolean
    
    Private interest6__cField As System.Nullable(Of Boolean)
    
    Private interest6__cFieldSpecified As Boolean
    
    Private interest7_H__cField As System.Nullable(Of Boolean)
    
    Private interest7_H__cFieldSpecified As Boolean
    
    Private interest7__cField As System.Nullable(Of Boolean)
    
    Private interest7__cFieldSpecified As Boolean
    
    Private interest8_H__cField As System.Nullable(Of Boolean)
    
    Private interest8_H__cFieldSpecified As Boolean
    
    Private interest8__cField As System.Nullable(Of Boolean)
    
    Private interest8__cFieldSpecified As Boolean
    
    Private interest9_H__cField As System.Nullable(Of Boolean)
    
    Private interest9_H__cFieldSpecified As Boolean
    
    Private interest9__cField As System.Nullable(Of Boolean)
    
    Private interest9__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept independent of convertedDateField and of the three converted-record references. Nothing
    ''' derives one from another, so IsConverted can be True while ConvertedDate is left unset.
    ''' </summary>
    Private isConvertedField As System.Nullable(Of Boolean)
    
    Private isConvertedFieldSpecified As Boolean
    
    Private isCreatorCommunityUser__cField As System.Nullable(Of Boolean)
    
    Private isCreatorCommunityUser__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like every other flag value here, this is carried only as data. Setting it does not remove
    ''' or hide the record anywhere, and sending it requires IsDeletedSpecified as well.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isUnreadByOwnerField As System.Nullable(Of Boolean)
    
    Private isUnreadByOwnerFieldSpecified As Boolean
    
    Private jigsawField As String
    
    Private jigsawContactIdField As String
    
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastActivityDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored separately from nameField and firstNameField. Nothing here builds a full name from
    ''' the parts.
    ''' </summary>
    Private lastNameField As String
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private leadSourceField As String
    
    ''' <summary>
    ''' lead_Editor__cField is a string, and lead_Editor__rField, on the next field line, is a User
    ''' object. The two are set independently, just like the ConvertedAccount pair.
    ''' </summary>
    Private lead_Editor__cField As String
    
    Private lead_Editor__rField As User
    
    Private lead_Initiator__cField As String
    
    ''' <summary>
    ''' Typed as Sales_Rep_WIN__c, while sales_Rep__rField uses Sales_Rep__c. The two are different
    ''' types, and one cannot be assigned to the other.
    ''' </summary>
    Private lead_Initiator__rField As Sales_Rep_WIN__c
    
    Private lead_Quelle_2__cField As String
    
    Private lead_Summary__cField As String
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private market__cField As String
    
    ''' <summary>
    ''' A field of this class's own type, so a Lead can hold another Lead. Serialization walks into
    ''' it recursively.
    ''' </summary>
    Private masterRecordField As Lead
    
    Private masterRecordIdField As String
    
    ''' <summary>
    ''' Held apart from firstNameField and lastNameField. Changing the parts does not update this
    ''' value, and changing this value does not update the parts.
    ''' </summary>
    Private nameField As String
    
    Private name2__cField As String
    
    Private name3__cField As String
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    ''' <summary>
    ''' The only Integer field, so its range is that of a 32-bit signed value. XML text outside that
    ''' range makes deserialization fail instead of being clamped.
    ''' </summary>
    Private numberOfEmployeesField As System.Nullable(Of Integer)
    
    Private numberOfEmployeesFieldSpecified As Boolean
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' Each Opportunity slot has a String part with no flag and a Double value part with a flag.
    ''' Only the value part can be left out of the XML by clearing its flag.
    ''' </summary>
    Private opportunity1_H__cField As String
    
    Private opportunity1_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity1_Value_H__cFieldSpecified As Boolean
    
    Private opportunity2_H__cField As String
    
    Private opportunity2_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity2_Value_H__cFieldSpecified As Boolean
    
    Private opportunity3_H__cField As String
    
    Private opportunity3_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity3_Value_H__cFieldSpecified As Boolean
    
    Private opportunity4_H__cField As String
    
    Private opportunity4_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity4_Value_H__cFieldSpecified As Boolean
    
    Private order_Machine__cField As String
    
    ''' <summary>
    ''' Order and quote estimates are Doubles like the other amounts. None of them is computed from
    ''' the order or quote machine strings.
    ''' </summary>
    Private order_Value_Estimate__cField As System.Nullable(Of Double)
    
    Private order_Value_Estimate__cFieldSpecified As Boolean
    
    Private outgoingEmailRelationsField As QueryResult
    
    ''' <summary>
    ''' Typed as Name, not User like CreatedBy and LastModifiedBy. The shape of the owner data comes
    ''' from that type.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private personasField As QueryResult
    
    Private phoneField As String
    
    Private phone_Country_Code1__cField As String
    
    Private phone_Number__cField As String
    
    Private photoUrlField As String
    
    Private postsField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private product__cField As String
    
    ''' <summary>
    ''' Product__c and Product__r form another string/object pair that the class does not keep in
    ''' step.
    ''' </summary>
    Private product__rField As Product2
    
    Private quote_Estimate__cField As System.Nullable(Of Double)
    
    Private quote_Estimate__cFieldSpecified As Boolean
    
    Private quote_Machine__cField As String
    
    Private quote_Value_Estimate__cField As System.Nullable(Of Double)
    
    Private quote_Value_Estimate__cFieldSpecified As Boolean
    
    Private ratingField As String
    
    Private recordAssociatedGroupsField As QueryResult
    
    ''' <summary>
    ''' The record type object and recordTypeIdField are separate. Replacing one leaves the other as
    ''' it was.
    ''' </summary>
    Private recordTypeField As RecordType
    
    Private recordTypeIdField As String
    
    ''' <summary>
    ''' The SAP_ address fields are distinct from street__cField, street2__cField and
    ''' house_number__cField. No value is copied between the two sets.
    ''' </summary>
    Private sAP_Housenumber__cField As String
    
    Private sAP_Street2__cField As String
    
    Private sAP_Street__cField As String
    
    Private salesManagerEmail__cField As String
    
    Private salesRep_Language__cField As String
    
    Private sales_Rep__cField As String
    
    Private sales_Rep__rField As Sales_Rep__c
    
    Private salutationField As String
    
    Private search_Account__cField As String
    
    Private search_Account__rField As Account
    
    Private search_Contact__cField As String
    
    Private search_Contact__rField As Contact
    
    Private sharesField As QueryResult
    
    Private statusField As String
    
    Private street2__cField As String
    
    Private street__cField As String
    
    ''' <summary>
    ''' Serialized as a full dateTime, like CreatedDate and LastModifiedDate, so time of day is
    ''' kept.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private taskWhoRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    ''' <summary>
    ''' Holds its related collection as a QueryResult, in the same way as the built-in relation
    ''' fields such as tasksField.
    ''' </summary>
    Private templateVizArt__Template_Parts__rField As QueryResult
    
    Private titleField As String
    
    Private topicAssignmentsField As QueryResult
    
    Private trade_show_Reports__rField As QueryResult
    
    Private undecidedEventRelationsField As QueryResult
    
    ''' <summary>
    ''' A single object of the UserRecordAccess type, not a collection. It is passed through as
    ''' received.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    Private visit_Type__cField As String
    
    ''' <summary>
    ''' The W_ group is eight more Nullable(Of Double) values with flags. Like the HH_ group, no
    ''' totals or limits are applied, and each is emitted only if its own flag is True.
    ''' </summary>
    Private w_Concept__cField As System.Nullable(Of Double)
    
    Private w_Concept__cFieldSpecified As Boolean
    
    Private w_Endenbearbeitung__cField As System.Nullable(Of Double)
    
    Private w_Endenbearbeitung__cFieldSpecified As Boolean
    
    Private w_Fenster__cField As System.Nullable(Of Double)
    
    Private w_Fenster__cFieldSpecified As Boolean
    
    Private w_Gebrauchtmaschinen__cField As System.Nullable(Of Double)
    
    Private w_Gebrauchtmaschinen__cFieldSpecified As Boolean
    
    Private w_Profilieren__cField As System.Nullable(Of Double)
    
    Private w_Profilieren__cFieldSpecified As Boolean
    
    Private w_Service__cField As System.Nullable(Of Double)
    
    Private w_Service__cFieldSpecified As Boolean
    
    Private w_Training_Schulung__cField As System.Nullable(Of Double)
    
    Private w_Training_Schulung__cFieldSpecified As Boolean
    
    Private w_Zuschnitt__cField As System.Nullable(Of Double)
    
    Private w_Zuschnitt__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Five free-text slots stored one per field. Nothing enforces a length or joins them together.
    ''' </summary>
    Private webToLeadText_1__cField As String
    
    Private webToLeadText_2__cField As String
    
    Private webToLeadText_3__cField As String
    
    Private webToLeadText_4__cField As String
    
    Private webToLeadText_5__cField As String
    
    Private websiteField As String
    
    Private zIP__cField As String
    
    ''' <summary>
    ''' Differs from descriptionField only by its suffix. In XML the two map to separate elements,
    ''' Description and description__c, so a value put in one never appears in the other.
    ''' </summary>
    Private description__cField As String
    
    Private product_category__cField As String
    
    Private product_unit__cField As String
    
    Private recall_time__cField As String
    
    ''' <summary>
    ''' A third phone-code string, separate from phone_Country_Code1__cField. No code here chooses
    ''' between them.
    ''' </summary>
    Private xPhone_Country_Code__cField As String
    
    ''' <summary>
    ''' Because IsNullable is set, a Nothing value is written as an element carrying xsi:nil, and
    ''' reading such an element gives back Nothing. No ElementName is given, so the element is named
    ''' after the property, and renaming the property renames the XML element too.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AcceptedEventRelations() As QueryResult
        Get
            ' Returns the stored reference itself, not a copy. A caller that changes the returned
            ' QueryResult changes this Lead's state.
            Return Me.acceptedEventRelationsField
        End Get
        Set
            ' Accepts any value, Nothing included, with no check. The next serialization writes
            ' whatever is held at that moment.
            Me.acceptedEventRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain string property. Nothing yields a nil element, and any other text, including an
    ''' empty string, is written as element content.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account_Classification__c() As String
        Get
            Return Me.account_Classification__cField
        End Get
        Set
            Me.account_Classification__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' On a Nullable(Of Boolean) with IsNullable, the serializer writes true or false when a value
    ''' is present and an xsi:nil element when it is Nothing. Either happens only while
    ''' Action1__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Action1__c() As System.Nullable(Of Boolean)
        Get
            Return Me.action1__cField
        End Get
        Set
            ' Only the value changes here, and Action1__cSpecified stays as it was. For example,
            ' on a fresh Lead, setting Action1__c = True and then serializing writes no Action1__c
            ' element at all, because the flag is still False.
            Me.action1__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it only by name, the
    ''' value property's name with Specified appended. If either name is changed without the other,
    ''' the pairing is lost and the element is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Action1__cSpecified() As Boolean
        Get
            ' After deserialization this reads True whenever an Action1__c element was present in
            ' the input, including a nil one. It reads False when the element was absent.
            Return Me.action1__cFieldSpecified
        End Get
        Set
            ' Setting True while Action1__c is Nothing sends a nil element. Setting False
            ' suppresses the element even when a value is stored, which lets a caller send a
            ' record with only some fields.
            Me.action1__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Action2__c follows the same value/flag rules as Action1__c. Its Specified partner, the next
    ''' property, has to keep the exact matching name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Action2__c() As System.Nullable(Of Boolean)
        Get
            Return Me.action2__cField
        End Get
        Set
            Me.action2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Action2__cSpecified() As Boolean
        Get
            Return Me.action2__cFieldSpecified
        End Get
        Set
            Me.action2__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Action3__c() As System.Nullable(Of Boolean)
        Get
            Return Me.action3__cField
        End Get
        Set
            Me.action3__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Action3__cSpecified() As Boolean
        Get
            Return Me.action3__cFieldSpecified
        End Get
        Set
            Me.action3__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Action4__c() As System.Nullable(Of Boolean)
        Get
            Return Me.action4__cField
        End Get
        Set
            Me.action4__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Action4__cSpecified() As Boolean
        Get
            Return Me.action4__cFieldSpecified
        End Get
        Set
            Me.action4__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Action5__c is the last of the five action flags. Together with Action5__cSpecified, it
    ''' behaves like the other four, with no link to them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Action5__c() As System.Nullable(Of Boolean)
        Get
            Return Me.action5__cField
        End Get
        Set
            Me.action5__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Action5__cSpecified() As Boolean
        Get
            Return Me.action5__cFieldSpecified
        End Get
        Set
            Me.action5__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Related-activity collections such as this one arrive as they were read and are written back
    ''' as they are held. When Nothing, they go out as nil elements.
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
    
    ''' <summary>
    ''' DataType "date" makes the serializer write only year, month and day, and read xs:date text.
    ''' A value holding a time of day is written without it, so reading it back gives midnight of
    ''' the same day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Activity_Due_Date__c() As System.Nullable(Of Date)
        Get
            Return Me.activity_Due_Date__cField
        End Get
        Set
            Me.activity_Due_Date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' On reading, this turns True only if an Activity_Due_Date__c element was present. A missing
    ''' element leaves both the date and the flag at their defaults.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Activity_Due_Date__cSpecified() As Boolean
        Get
            Return Me.activity_Due_Date__cFieldSpecified
        End Get
        Set
            Me.activity_Due_Date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Doubles are written in a form that reads back to exactly the same binary value, so the text
    ''' can show many digits. For example, the sum 0.1 + 0.2 is written as 0.30000000000000004, not
    ''' 0.3.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AnnualRevenue() As System.Nullable(Of Double)
        Get
            Return Me.annualRevenueField
        End Get
        Set
            Me.annualRevenueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Clearing this flag after a value has been set leaves the value in memory but keeps it out of
    ''' the XML. Reading AnnualRevenue back on the same object still returns the stored amount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AnnualRevenueSpecified() As Boolean
        Get
            Return Me.annualRevenueFieldSpecified
        End Get
        Set
            Me.annualRevenueFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing and an empty QueryResult differ on the wire. Nothing produces a nil element, while
    ''' an empty object produces an element whose content depends on QueryResult's own members.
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
    ''' Property and type share the name Campaign. There is no CampaignId property on this class, so
    ''' the object is the only way to reach the related campaign here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Campaign() As Campaign
        Get
            Return Me.campaignField
        End Get
        Set
            Me.campaignField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignMembers() As QueryResult
        Get
            Return Me.campaignMembersField
        End Get
        Set
            Me.campaignMembersField = value
        End Set
    End Property
    
    ''' <summary>
    ''' City2__c and City__c are written as two separate elements. Setting one leaves the other as
    ''' it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City2__c() As String
        Get
            Return Me.city2__cField
        End Get
        Set
            Me.city2__cField = value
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
    
    ''' <summary>
    ''' Company is a plain string with no required-value check. Nothing or an empty value is stored
    ''' and sent as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Company() As String
        Get
            Return Me.companyField
        End Get
        Set
            Me.companyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Company_Number__c() As String
        Get
            Return Me.company_Number__cField
        End Get
        Set
            Me.company_Number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contact_E_Mail__c() As String
        Get
            Return Me.contact_E_Mail__cField
        End Get
        Set
            Me.contact_E_Mail__cField = value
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
    ''' Setting ConvertedAccountId does not clear or replace this object. If both are set, both
    ''' elements are written, and this class does not decide which one the receiver uses.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConvertedAccount() As Account
        Get
            Return Me.convertedAccountField
        End Get
        Set
            Me.convertedAccountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Treated as opaque text. Its format or length is not checked, so a malformed Id fails only
    ''' when whatever consumes the record uses it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConvertedAccountId() As String
        Get
            Return Me.convertedAccountIdField
        End Get
        Set
            Me.convertedAccountIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConvertedContact() As Contact
        Get
            Return Me.convertedContactField
        End Get
        Set
            Me.convertedContactField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConvertedContactId() As String
        Get
            Return Me.convertedContactIdField
        End Get
        Set
            Me.convertedContactIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only like Activity_Due_Date__c, while CreatedDate below keeps time. Mixing the two
    ''' kinds in comparisons can make same-day values look unequal.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ConvertedDate() As System.Nullable(Of Date)
        Get
            Return Me.convertedDateField
        End Get
        Set
            Me.convertedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ConvertedDateSpecified() As Boolean
        Get
            Return Me.convertedDateFieldSpecified
        End Get
        Set
            Me.convertedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The converted opportunity object and ConvertedOpportunityId are independent, like the
    ''' account and contact pairs above them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConvertedOpportunity() As Opportunity
        Get
            Return Me.convertedOpportunityField
        End Get
        Set
            Me.convertedOpportunityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConvertedOpportunityId() As String
        Get
            Return Me.convertedOpportunityIdField
        End Get
        Set
            Me.convertedOpportunityIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a Double, so a count read from XML as 5 comes back as 5.0. Convert it explicitly
    ''' before using it as an index or length.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryLength__c() As System.Nullable(Of Double)
        Get
            Return Me.countryLength__cField
        End Get
        Set
            Me.countryLength__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountryLength__cSpecified() As Boolean
        Get
            Return Me.countryLength__cFieldSpecified
        End Get
        Set
            Me.countryLength__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text flag, not Boolean. A check such as CountryOK__c = "true" is case-sensitive under VB's
    ''' default binary string comparison, so the receiving code must match the exact text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryOK__c() As String
        Get
            Return Me.countryOK__cField
        End Get
        Set
            Me.countryOK__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryRegionLength__c() As System.Nullable(Of Double)
        Get
            Return Me.countryRegionLength__cField
        End Get
        Set
            Me.countryRegionLength__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountryRegionLength__cSpecified() As Boolean
        Get
            Return Me.countryRegionLength__cFieldSpecified
        End Get
        Set
            Me.countryRegionLength__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryRegionOK__c() As String
        Get
            Return Me.countryRegionOK__cField
        End Get
        Set
            Me.countryRegionOK__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Country__c and Country_region__c are independent strings. The class does not compute the
    ''' length fields or the OK fields from them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country__c() As String
        Get
            Return Me.country__cField
        End Get
        Set
            Me.country__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country_region__c() As String
        Get
            Return Me.country_region__cField
        End Get
        Set
            Me.country_region__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a whole User object. Setting it does not change CreatedById, which is stored
    ''' separately.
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
    ''' No DataType here, so the value is written as an xs:dateTime and a round trip keeps hours and
    ''' minutes. The time-zone part of the text follows the serializer's handling of the Date's
    ''' Kind.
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
    ''' A flag that is still False after reading means the element was absent from the input. It
    ''' does not mean the date was empty.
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
    ''' Taken as free text. No check is made that it is a currency code of any particular length or
    ''' set.
    ''' </summary>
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
    Public Property Customer_Corros__c() As String
        Get
            Return Me.customer_Corros__cField
        End Get
        Set
            Me.customer_Corros__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Customer_Number__c() As String
        Get
            Return Me.customer_Number__cField
        End Get
        Set
            Me.customer_Number__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only on the wire, so only year, month and day reach the XML even if the stored Date
    ''' carries a time.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property DB_Created_Date_without_Time__c() As System.Nullable(Of Date)
        Get
            Return Me.dB_Created_Date_without_Time__cField
        End Get
        Set
            Me.dB_Created_Date_without_Time__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DB_Created_Date_without_Time__cSpecified() As Boolean
        Get
            Return Me.dB_Created_Date_without_Time__cFieldSpecified
        End Get
        Set
            Me.dB_Created_Date_without_Time__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Double with its own flag. It is not computed from CreatedDate or any other member, only
    ''' stored and returned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DB_Lead_Age__c() As System.Nullable(Of Double)
        Get
            Return Me.dB_Lead_Age__cField
        End Get
        Set
            Me.dB_Lead_Age__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DB_Lead_Age__cSpecified() As Boolean
        Get
            Return Me.dB_Lead_Age__cFieldSpecified
        End Get
        Set
            Me.dB_Lead_Age__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Decision_period__c() As String
        Get
            Return Me.decision_period__cField
        End Get
        Set
            Me.decision_period__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeclinedEventRelations() As QueryResult
        Get
            Return Me.declinedEventRelationsField
        End Get
        Set
            Me.declinedEventRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Description (no suffix) is a separate element from description__c near the end of the class.
    ''' Writing to one leaves the other unchanged.
    ''' </summary>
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
    Public Property DuplicateRecordItems() As QueryResult
        Get
            Return Me.duplicateRecordItemsField
        End Get
        Set
            Me.duplicateRecordItemsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No format check. Any string, empty included, is stored and sent, and Contact_E_Mail__c is a
    ''' separate field that is not kept in step with this one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike ConvertedDate, this has no date DataType, so it is written as a full dateTime with
    ''' time of day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailBouncedDate() As System.Nullable(Of Date)
        Get
            Return Me.emailBouncedDateField
        End Get
        Set
            Me.emailBouncedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmailBouncedDateSpecified() As Boolean
        Get
            Return Me.emailBouncedDateFieldSpecified
        End Get
        Set
            Me.emailBouncedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain string stored next to EmailBouncedDate. The two are set separately, so a reason can
    ''' exist without a date, or a date without a reason.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailBouncedReason() As String
        Get
            Return Me.emailBouncedReasonField
        End Get
        Set
            Me.emailBouncedReasonField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailMessageRelations() As QueryResult
        Get
            Return Me.emailMessageRelationsField
        End Get
        Set
            Me.emailMessageRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailStatuses() As QueryResult
        Get
            Return Me.emailStatusesField
        End Get
        Set
            Me.emailStatusesField = value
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
    Public Property EventWhoRelations() As QueryResult
        Get
            Return Me.eventWhoRelationsField
        End Get
        Set
            Me.eventWhoRelationsField = value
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
    
    ''' <summary>
    ''' Fax, Phone, Handy__c and the other phone strings are all separate. None is formatted,
    ''' validated or derived from another.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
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
    
    ''' <summary>
    ''' FirstName is stored on its own. Name further down is not rebuilt when this changes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FirstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Function__c() As String
        Get
            Return Me.function__cField
        End Get
        Set
            Me.function__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' One of the eight HH_ Doubles. It is written only while HH_1_BAZ__cSpecified is True, and it
    ''' has no link to the other seven.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_1_BAZ__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_1_BAZ__cField
        End Get
        Set
            Me.hH_1_BAZ__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' For example, after reading XML that has HH_1_BAZ__c but no HH_2_KAM__c, this returns True
    ''' and HH_2_KAM__cSpecified returns False. The absent value stays Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_1_BAZ__cSpecified() As Boolean
        Get
            Return Me.hH_1_BAZ__cFieldSpecified
        End Get
        Set
            Me.hH_1_BAZ__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_2_KAM__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_2_KAM__cField
        End Get
        Set
            Me.hH_2_KAM__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_2_KAM__cSpecified() As Boolean
        Get
            Return Me.hH_2_KAM__cFieldSpecified
        End Get
        Set
            Me.hH_2_KAM__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_3_DBS__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_3_DBS__cField
        End Get
        Set
            Me.hH_3_DBS__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_3_DBS__cSpecified() As Boolean
        Get
            Return Me.hH_3_DBS__cFieldSpecified
        End Get
        Set
            Me.hH_3_DBS__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_4_PK__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_4_PK__cField
        End Get
        Set
            Me.hH_4_PK__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_4_PK__cSpecified() As Boolean
        Get
            Return Me.hH_4_PK__cFieldSpecified
        End Get
        Set
            Me.hH_4_PK__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_5_Automatisierung__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_5_Automatisierung__cField
        End Get
        Set
            Me.hH_5_Automatisierung__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_5_Automatisierung__cSpecified() As Boolean
        Get
            Return Me.hH_5_Automatisierung__cFieldSpecified
        End Get
        Set
            Me.hH_5_Automatisierung__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_Ersatzteile__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_Ersatzteile__cField
        End Get
        Set
            Me.hH_Ersatzteile__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_Ersatzteile__cSpecified() As Boolean
        Get
            Return Me.hH_Ersatzteile__cFieldSpecified
        End Get
        Set
            Me.hH_Ersatzteile__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_GB_Maschinen__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_GB_Maschinen__cField
        End Get
        Set
            Me.hH_GB_Maschinen__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_GB_Maschinen__cSpecified() As Boolean
        Get
            Return Me.hH_GB_Maschinen__cFieldSpecified
        End Get
        Set
            Me.hH_GB_Maschinen__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HH_Service__c() As System.Nullable(Of Double)
        Get
            Return Me.hH_Service__cField
        End Get
        Set
            Me.hH_Service__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HH_Service__cSpecified() As Boolean
        Get
            Return Me.hH_Service__cFieldSpecified
        End Get
        Set
            Me.hH_Service__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another independent phone-style string. It is not compared with or merged into Phone.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Handy__c() As String
        Get
            Return Me.handy__cField
        End Get
        Set
            Me.handy__cField = value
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
    ''' Homepage__c and Website are two separate elements. Neither is checked as a URI.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Homepage__c() As String
        Get
            Return Me.homepage__cField
        End Get
        Set
            Me.homepage__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property House_number__c() As String
        Get
            Return Me.house_number__cField
        End Get
        Set
            Me.house_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Industry() As String
        Get
            Return Me.industryField
        End Get
        Set
            Me.industryField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Every Interest property is a three-state Boolean with a Specified partner. The _H form and
    ''' the plain form for the same number are separate elements, and setting one does not touch the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest10_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest10_H__cField
        End Get
        Set
            Me.interest10_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest10_H__cSpecified() As Boolean
        Get
            Return Me.interest10_H__cFieldSpecified
        End Get
        Set
            Me.interest10_H__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Interest10__c sits right after Interest10_H__c because of the text ordering. Look up each
    ''' member by its exact name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest10__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest10__cField
        End Get
        Set
            Me.interest10__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest10__cSpecified() As Boolean
        Get
            Return Me.interest10__cFieldSpecified
        End Get
        Set
            Me.interest10__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest11_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest11_H__cField
        End Get
        Set
            Me.interest11_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest11_H__cSpecified() As Boolean
        Get
            Return Me.interest11_H__cFieldSpecified
        End Get
        Set
            Me.interest11_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest11__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest11__cField
        End Get
        Set
            Me.interest11__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest11__cSpecified() As Boolean
        Get
            Return Me.interest11__cFieldSpecified
        End Get
        Set
            Me.interest11__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest12_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest12_H__cField
        End Get
        Set
            Me.interest12_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest12_H__cSpecified() As Boolean
        Get
            Return Me.interest12_H__cFieldSpecified
        End Get
        Set
            Me.interest12_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest12__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest12__cField
        End Get
        Set
            Me.interest12__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest12__cSpecified() As Boolean
        Get
            Return Me.interest12__cFieldSpecified
        End Get
        Set
            Me.interest12__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest13_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest13_H__cField
        End Get
        Set
            Me.interest13_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest13_H__cSpecified() As Boolean
        Get
            Return Me.interest13_H__cFieldSpecified
        End Get
        Set
            Me.interest13_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest13__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest13__cField
        End Get
        Set
            Me.interest13__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest13__cSpecified() As Boolean
        Get
            Return Me.interest13__cFieldSpecified
        End Get
        Set
            Me.interest13__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest14_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest14_H__cField
        End Get
        Set
            Me.interest14_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest14_H__cSpecified() As Boolean
        Get
            Return Me.interest14_H__cFieldSpecified
        End Get
        Set
            Me.interest14_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest14__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest14__cField
        End Get
        Set
            Me.interest14__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest14__cSpecified() As Boolean
        Get
            Return Me.interest14__cFieldSpecified
        End Get
        Set
            Me.interest14__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest15_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest15_H__cField
        End Get
        Set
            Me.interest15_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest15_H__cSpecified() As Boolean
        Get
            Return Me.interest15_H__cFieldSpecified
        End Get
        Set
            Me.interest15_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest15__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest15__cField
        End Get
        Set
            Me.interest15__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest15__cSpecified() As Boolean
        Get
            Return Me.interest15__cFieldSpecified
        End Get
        Set
            Me.interest15__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest16_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest16_H__cField
        End Get
        Set
            Me.interest16_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest16_H__cSpecified() As Boolean
        Get
            Return Me.interest16_H__cFieldSpecified
        End Get
        Set
            Me.interest16_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest16__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest16__cField
        End Get
        Set
            Me.interest16__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest16__cSpecified() As Boolean
        Get
            Return Me.interest16__cFieldSpecified
        End Get
        Set
            Me.interest16__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest17_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest17_H__cField
        End Get
        Set
            Me.interest17_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest17_H__cSpecified() As Boolean
        Get
            Return Me.interest17_H__cFieldSpecified
        End Get
        Set
            Me.interest17_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest17__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest17__cField
        End Get
        Set
            Me.interest17__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest17__cSpecified() As Boolean
        Get
            Return Me.interest17__cFieldSpecified
        End Get
        Set
            Me.interest17__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' From 18 upward only the _H variant exists, and there is no Interest18__c property. Code that
    ''' loops over interest numbers must stop the plain series at 17.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest18_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest18_H__cField
        End Get
        Set
            Me.interest18_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest18_H__cSpecified() As Boolean
        Get
            Return Me.interest18_H__cFieldSpecified
        End Get
        Set
            Me.interest18_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest19_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest19_H__cField
        End Get
        Set
            Me.interest19_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest19_H__cSpecified() As Boolean
        Get
            Return Me.interest19_H__cFieldSpecified
        End Get
        Set
            Me.interest19_H__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Interest1_H__c comes after Interest19_H__c to Interest23_H__c in declaration order, not at
    ''' the head of the group.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest1_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest1_H__cField
        End Get
        Set
            Me.interest1_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest1_H__cSpecified() As Boolean
        Get
            Return Me.interest1_H__cFieldSpecified
        End Get
        Set
            Me.interest1_H__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Interest1__c with its flag follows the same rule as the rest. Assigning True is not enough
    ''' to send it without also setting Interest1__cSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest1__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest1__cField
        End Get
        Set
            Me.interest1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest1__cSpecified() As Boolean
        Get
            Return Me.interest1__cFieldSpecified
        End Get
        Set
            Me.interest1__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest20_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest20_H__cField
        End Get
        Set
            Me.interest20_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest20_H__cSpecified() As Boolean
        Get
            Return Me.interest20_H__cFieldSpecified
        End Get
        Set
            Me.interest20_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest21_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest21_H__cField
        End Get
        Set
            Me.interest21_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest21_H__cSpecified() As Boolean
        Get
            Return Me.interest21_H__cFieldSpecified
        End Get
        Set
            Me.interest21_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest22_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest22_H__cField
        End Get
        Set
            Me.interest22_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest22_H__cSpecified() As Boolean
        Get
            Return Me.interest22_H__cFieldSpecified
        End Get
        Set
            Me.interest22_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest23_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest23_H__cField
        End Get
        Set
            Me.interest23_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest23_H__cSpecified() As Boolean
        Get
            Return Me.interest23_H__cFieldSpecified
        End Get
        Set
            Me.interest23_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest2_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest2_H__cField
        End Get
        Set
            Me.interest2_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest2_H__cSpecified() As Boolean
        Get
            Return Me.interest2_H__cFieldSpecified
        End Get
        Set
            Me.interest2_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest2__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest2__cField
        End Get
        Set
            Me.interest2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest2__cSpecified() As Boolean
        Get
            Return Me.interest2__cFieldSpecified
        End Get
        Set
            Me.interest2__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest3_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest3_H__cField
        End Get
        Set
            Me.interest3_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest3_H__cSpecified() As Boolean
        Get
            Return Me.interest3_H__cFieldSpecified
        End Get
        Set
            Me.interest3_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest3__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest3__cField
        End Get
        Set
            Me.interest3__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest3__cSpecified() As Boolean
        Get
            Return Me.interest3__cFieldSpecified
        End Get
        Set
            Me.interest3__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest4_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest4_H__cField
        End Get
        Set
            Me.interest4_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest4_H__cSpecified() As Boolean
        Get
            Return Me.interest4_H__cFieldSpecified
        End Get
        Set
            Me.interest4_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest4__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest4__cField
        End Get
        Set
            Me.interest4__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest4__cSpecified() As Boolean
        Get
            Return Me.interest4__cFieldSpecified
        End Get
        Set
            Me.interest4__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest5_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest5_H__cField
        End Get
        Set
            Me.interest5_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest5_H__cSpecified() As Boolean
        Get
            Return Me.interest5_H__cFieldSpecified
        End Get
        Set
            Me.interest5_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest5__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest5__cField
        End Get
        Set
            Me.interest5__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest5__cSpecified() As Boolean
        Get
            Return Me.interest5__cFieldSpecified
        End Get
        Set
            Me.interest5__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest6_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest6_H__cField
        End Get
        Set
            Me.interest6_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest6_H__cSpecified() As Boolean
        Get
            Return Me.interest6_H__cFieldSpecified
        End Get
        Set
            Me.interest6_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest6__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest6__cField
        End Get
        Set
            Me.interest6__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest6__cSpecified() As Boolean
        Get
            Return Me.interest6__cFieldSpecified
        End Get
        Set
            Me.interest6__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest7_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest7_H__cField
        End Get
        Set
            Me.interest7_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest7_H__cSpecified() As Boolean
        Get
            Return Me.interest7_H__cFieldSpecified
        End Get
        Set
            Me.interest7_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest7__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest7__cField
        End Get
        Set
            Me.interest7__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest7__cSpecified() As Boolean
        Get
            Return Me.interest7__cFieldSpecified
        End Get
        Set
            Me.interest7__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest8_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest8_H__cField
        End Get
        Set
            Me.interest8_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest8_H__cSpecified() As Boolean
        Get
            Return Me.interest8_H__cFieldSpecified
        End Get
        Set
            Me.interest8_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest8__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest8__cField
        End Get
        Set
            Me.interest8__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest8__cSpecified() As Boolean
        Get
            Return Me.interest8__cFieldSpecified
        End Get
        Set
            Me.interest8__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest9_H__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest9_H__cField
        End Get
        Set
            Me.interest9_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest9_H__cSpecified() As Boolean
        Get
            Return Me.interest9_H__cFieldSpecified
        End Get
        Set
            Me.interest9_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Interest9__c() As System.Nullable(Of Boolean)
        Get
            Return Me.interest9__cField
        End Get
        Set
            Me.interest9__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Interest9__cSpecified() As Boolean
        Get
            Return Me.interest9__cFieldSpecified
        End Get
        Set
            Me.interest9__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Not tied to ConvertedDate or the Converted* references. A caller that needs them consistent
    ''' must set each one, and each value-typed one with its own flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsConverted() As System.Nullable(Of Boolean)
        Get
            Return Me.isConvertedField
        End Get
        Set
            Me.isConvertedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsConvertedSpecified() As Boolean
        Get
            Return Me.isConvertedFieldSpecified
        End Get
        Set
            Me.isConvertedFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCreatorCommunityUser__c() As System.Nullable(Of Boolean)
        Get
            Return Me.isCreatorCommunityUser__cField
        End Get
        Set
            Me.isCreatorCommunityUser__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCreatorCommunityUser__cSpecified() As Boolean
        Get
            Return Me.isCreatorCommunityUser__cFieldSpecified
        End Get
        Set
            Me.isCreatorCommunityUser__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Only a carried value. Sending it requires IsDeletedSpecified, and when a read returns False
    ''' for the flag, the element was missing, not set to False.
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
    Public Property IsUnreadByOwner() As System.Nullable(Of Boolean)
        Get
            Return Me.isUnreadByOwnerField
        End Get
        Set
            Me.isUnreadByOwnerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsUnreadByOwnerSpecified() As Boolean
        Get
            Return Me.isUnreadByOwnerFieldSpecified
        End Get
        Set
            Me.isUnreadByOwnerFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Jigsaw and JigsawContactId are two separate strings. Neither is derived from the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Jigsaw() As String
        Get
            Return Me.jigsawField
        End Get
        Set
            Me.jigsawField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property JigsawContactId() As String
        Get
            Return Me.jigsawContactIdField
        End Get
        Set
            Me.jigsawContactIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only like ConvertedDate, whereas LastModifiedDate below keeps time. Comparing this with
    ''' a full dateTime value needs care with the missing time.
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
    ''' Written as a full dateTime. Nothing in this class updates it when other properties change.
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
    Public Property LastName() As String
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' LastReferencedDate and LastViewedDate keep time of day, as they have no date DataType. Each
    ''' has its own Specified flag.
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
    
    ''' <summary>
    ''' LeadSource and Lead_Quelle_2__c are separate strings, stored and sent independently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LeadSource() As String
        Get
            Return Me.leadSourceField
        End Get
        Set
            Me.leadSourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Lead_Editor__c holds text, and Lead_Editor__r holds a User object. Changing one leaves the
    ''' other as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Lead_Editor__c() As String
        Get
            Return Me.lead_Editor__cField
        End Get
        Set
            Me.lead_Editor__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Lead_Editor__r() As User
        Get
            Return Me.lead_Editor__rField
        End Get
        Set
            Me.lead_Editor__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Lead_Initiator__c() As String
        Get
            Return Me.lead_Initiator__cField
        End Get
        Set
            Me.lead_Initiator__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed as Sales_Rep_WIN__c, not Sales_Rep__c as Sales_Rep__r is, so an object from one cannot
    ''' be assigned to the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Lead_Initiator__r() As Sales_Rep_WIN__c
        Get
            Return Me.lead_Initiator__rField
        End Get
        Set
            Me.lead_Initiator__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Lead_Quelle_2__c() As String
        Get
            Return Me.lead_Quelle_2__cField
        End Get
        Set
            Me.lead_Quelle_2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Lead_Summary__c() As String
        Get
            Return Me.lead_Summary__cField
        End Get
        Set
            Me.lead_Summary__cField = value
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
    Public Property Market__c() As String
        Get
            Return Me.market__cField
        End Get
        Set
            Me.market__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Lead nested inside a Lead. The serializer follows it recursively and throws if the object
    ''' graph loops back, for example when a Lead is set as its own MasterRecord, because it detects
    ''' circular references.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterRecord() As Lead
        Get
            Return Me.masterRecordField
        End Get
        Set
            Me.masterRecordField = value
        End Set
    End Property
    
    ''' <summary>
    ''' MasterRecordId is held apart from MasterRecord. Setting the Id does not load or replace the
    ''' object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterRecordId() As String
        Get
            Return Me.masterRecordIdField
        End Get
        Set
            Me.masterRecordIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Name is a separate element from FirstName and LastName. A caller that changes the parts must
    ''' update Name itself if the two are meant to agree.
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
    Public Property Name2__c() As String
        Get
            Return Me.name2__cField
        End Get
        Set
            Me.name2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name3__c() As String
        Get
            Return Me.name3__cField
        End Get
        Set
            Me.name3__cField = value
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
    ''' The only Int32 value. Text such as 3000000000 in the XML exceeds the Integer range and makes
    ''' deserialization fail rather than wrap around or clamp.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfEmployees() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfEmployeesField
        End Get
        Set
            Me.numberOfEmployeesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfEmployeesSpecified() As Boolean
        Get
            Return Me.numberOfEmployeesFieldSpecified
        End Get
        Set
            Me.numberOfEmployeesFieldSpecified = value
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
    
    ''' <summary>
    ''' The String half of opportunity slot 1 has no flag. It goes out as text, or as nil when
    ''' Nothing, whatever the state of the value flag below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity1_H__c() As String
        Get
            Return Me.opportunity1_H__cField
        End Get
        Set
            Me.opportunity1_H__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The value half of slot 1 is a Double with a flag. Leaving Opportunity1_Value_H__cSpecified
    ''' False sends the name without the value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity1_Value_H__c() As System.Nullable(Of Double)
        Get
            Return Me.opportunity1_Value_H__cField
        End Get
        Set
            Me.opportunity1_Value_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Opportunity1_Value_H__cSpecified() As Boolean
        Get
            Return Me.opportunity1_Value_H__cFieldSpecified
        End Get
        Set
            Me.opportunity1_Value_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity2_H__c() As String
        Get
            Return Me.opportunity2_H__cField
        End Get
        Set
            Me.opportunity2_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity2_Value_H__c() As System.Nullable(Of Double)
        Get
            Return Me.opportunity2_Value_H__cField
        End Get
        Set
            Me.opportunity2_Value_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Opportunity2_Value_H__cSpecified() As Boolean
        Get
            Return Me.opportunity2_Value_H__cFieldSpecified
        End Get
        Set
            Me.opportunity2_Value_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity3_H__c() As String
        Get
            Return Me.opportunity3_H__cField
        End Get
        Set
            Me.opportunity3_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity3_Value_H__c() As System.Nullable(Of Double)
        Get
            Return Me.opportunity3_Value_H__cField
        End Get
        Set
            Me.opportunity3_Value_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Opportunity3_Value_H__cSpecified() As Boolean
        Get
            Return Me.opportunity3_Value_H__cFieldSpecified
        End Get
        Set
            Me.opportunity3_Value_H__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity4_H__c() As String
        Get
            Return Me.opportunity4_H__cField
        End Get
        Set
            Me.opportunity4_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity4_Value_H__c() As System.Nullable(Of Double)
        Get
            Return Me.opportunity4_Value_H__cField
        End Get
        Set
            Me.opportunity4_Value_H__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Opportunity4_Value_H__cSpecified() As Boolean
        Get
            Return Me.opportunity4_Value_H__cFieldSpecified
        End Get
        Set
            Me.opportunity4_Value_H__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Order_Machine__c is plain text, and the estimate below is a flagged Double. The estimate is
    ''' not computed from the machine text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Order_Machine__c() As String
        Get
            Return Me.order_Machine__cField
        End Get
        Set
            Me.order_Machine__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Order_Value_Estimate__c() As System.Nullable(Of Double)
        Get
            Return Me.order_Value_Estimate__cField
        End Get
        Set
            Me.order_Value_Estimate__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Order_Value_Estimate__cSpecified() As Boolean
        Get
            Return Me.order_Value_Estimate__cFieldSpecified
        End Get
        Set
            Me.order_Value_Estimate__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OutgoingEmailRelations() As QueryResult
        Get
            Return Me.outgoingEmailRelationsField
        End Get
        Set
            Me.outgoingEmailRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Owner is typed as Name, not User. OwnerId is stored separately and is not refreshed when
    ''' Owner changes.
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
    Public Property Personas() As QueryResult
        Get
            Return Me.personasField
        End Get
        Set
            Me.personasField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Phone, Phone_Country_Code1__c and Phone_Number__c are three separate strings. Nothing here
    ''' joins the code and number into Phone.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone_Country_Code1__c() As String
        Get
            Return Me.phone_Country_Code1__cField
        End Get
        Set
            Me.phone_Country_Code1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone_Number__c() As String
        Get
            Return Me.phone_Number__cField
        End Get
        Set
            Me.phone_Number__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a plain string with no URI parsing. An invalid address text is kept as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PhotoUrl() As String
        Get
            Return Me.photoUrlField
        End Get
        Set
            Me.photoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Posts() As QueryResult
        Get
            Return Me.postsField
        End Get
        Set
            Me.postsField = value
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
    ''' Product__c is the string side and Product__r, of type Product2, the object side. The two are
    ''' kept apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product__c() As String
        Get
            Return Me.product__cField
        End Get
        Set
            Me.product__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product__r() As Product2
        Get
            Return Me.product__rField
        End Get
        Set
            Me.product__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Quote_Estimate__c and Quote_Value_Estimate__c are two separate Doubles, each with its own
    ''' flag. Neither is computed from the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Quote_Estimate__c() As System.Nullable(Of Double)
        Get
            Return Me.quote_Estimate__cField
        End Get
        Set
            Me.quote_Estimate__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Quote_Estimate__cSpecified() As Boolean
        Get
            Return Me.quote_Estimate__cFieldSpecified
        End Get
        Set
            Me.quote_Estimate__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Quote_Machine__c() As String
        Get
            Return Me.quote_Machine__cField
        End Get
        Set
            Me.quote_Machine__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Quote_Value_Estimate__c() As System.Nullable(Of Double)
        Get
            Return Me.quote_Value_Estimate__cField
        End Get
        Set
            Me.quote_Value_Estimate__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Quote_Value_Estimate__cSpecified() As Boolean
        Get
            Return Me.quote_Value_Estimate__cFieldSpecified
        End Get
        Set
            Me.quote_Value_Estimate__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Rating() As String
        Get
            Return Me.ratingField
        End Get
        Set
            Me.ratingField = value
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
    ''' RecordType and RecordTypeId are independent. Setting only the Id leaves any previously
    ''' assigned RecordType object in place and written out.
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
    
    ''' <summary>
    ''' The SAP_ address strings are separate from Street__c, Street2__c and House_number__c. No
    ''' copying happens in either direction.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Housenumber__c() As String
        Get
            Return Me.sAP_Housenumber__cField
        End Get
        Set
            Me.sAP_Housenumber__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Street2__c() As String
        Get
            Return Me.sAP_Street2__cField
        End Get
        Set
            Me.sAP_Street2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Street__c() As String
        Get
            Return Me.sAP_Street__cField
        End Get
        Set
            Me.sAP_Street__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesManagerEmail__c() As String
        Get
            Return Me.salesManagerEmail__cField
        End Get
        Set
            Me.salesManagerEmail__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesRep_Language__c() As String
        Get
            Return Me.salesRep_Language__cField
        End Get
        Set
            Me.salesRep_Language__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sales_Rep__c is text, and Sales_Rep__r a Sales_Rep__c object. The property name Sales_Rep__c
    ''' matches that type's name but holds a String.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep__c() As String
        Get
            Return Me.sales_Rep__cField
        End Get
        Set
            Me.sales_Rep__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep__r() As Sales_Rep__c
        Get
            Return Me.sales_Rep__rField
        End Get
        Set
            Me.sales_Rep__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Salutation() As String
        Get
            Return Me.salutationField
        End Get
        Set
            Me.salutationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The Search_ pairs follow the same string/object layout. Search_Account__r is an Account and
    ''' Search_Contact__r a Contact, each set separately from its string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Search_Account__c() As String
        Get
            Return Me.search_Account__cField
        End Get
        Set
            Me.search_Account__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Search_Account__r() As Account
        Get
            Return Me.search_Account__rField
        End Get
        Set
            Me.search_Account__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Search_Contact__c() As String
        Get
            Return Me.search_Contact__cField
        End Get
        Set
            Me.search_Contact__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Search_Contact__r() As Contact
        Get
            Return Me.search_Contact__rField
        End Get
        Set
            Me.search_Contact__rField = value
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
    ''' Free text with no check against a list of allowed values. Any string is stored and sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Street2__c() As String
        Get
            Return Me.street2__cField
        End Get
        Set
            Me.street2__cField = value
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
    ''' Written as a full dateTime. Its flag must be True for it to appear in the XML, like every
    ''' other value-typed member.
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
    Public Property TaskWhoRelations() As QueryResult
        Get
            Return Me.taskWhoRelationsField
        End Get
        Set
            Me.taskWhoRelationsField = value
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
    
    ''' <summary>
    ''' A relation collection held as a QueryResult, like Tasks and Events. Nothing yields a nil
    ''' element on output.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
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
    Public Property Trade_show_Reports__r() As QueryResult
        Get
            Return Me.trade_show_Reports__rField
        End Get
        Set
            Me.trade_show_Reports__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UndecidedEventRelations() As QueryResult
        Get
            Return Me.undecidedEventRelationsField
        End Get
        Set
            Me.undecidedEventRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A single UserRecordAccess object. Nothing in this class computes it, and it goes out as nil
    ''' when unset.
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
    ''' Visit_Type__c is a plain string with no allowed-value check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visit_Type__c() As String
        Get
            Return Me.visit_Type__cField
        End Get
        Set
            Me.visit_Type__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' One of the eight W_ Doubles. Each is written only when its own Specified flag is True, and
    ''' no sum across the group is kept.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Concept__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Concept__cField
        End Get
        Set
            Me.w_Concept__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Concept__cSpecified() As Boolean
        Get
            Return Me.w_Concept__cFieldSpecified
        End Get
        Set
            Me.w_Concept__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Endenbearbeitung__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Endenbearbeitung__cField
        End Get
        Set
            Me.w_Endenbearbeitung__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Endenbearbeitung__cSpecified() As Boolean
        Get
            Return Me.w_Endenbearbeitung__cFieldSpecified
        End Get
        Set
            Me.w_Endenbearbeitung__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Fenster__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Fenster__cField
        End Get
        Set
            Me.w_Fenster__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Fenster__cSpecified() As Boolean
        Get
            Return Me.w_Fenster__cFieldSpecified
        End Get
        Set
            Me.w_Fenster__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Gebrauchtmaschinen__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Gebrauchtmaschinen__cField
        End Get
        Set
            Me.w_Gebrauchtmaschinen__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Gebrauchtmaschinen__cSpecified() As Boolean
        Get
            Return Me.w_Gebrauchtmaschinen__cFieldSpecified
        End Get
        Set
            Me.w_Gebrauchtmaschinen__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Profilieren__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Profilieren__cField
        End Get
        Set
            Me.w_Profilieren__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Profilieren__cSpecified() As Boolean
        Get
            Return Me.w_Profilieren__cFieldSpecified
        End Get
        Set
            Me.w_Profilieren__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Service__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Service__cField
        End Get
        Set
            Me.w_Service__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Service__cSpecified() As Boolean
        Get
            Return Me.w_Service__cFieldSpecified
        End Get
        Set
            Me.w_Service__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Training_Schulung__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Training_Schulung__cField
        End Get
        Set
            Me.w_Training_Schulung__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Training_Schulung__cSpecified() As Boolean
        Get
            Return Me.w_Training_Schulung__cFieldSpecified
        End Get
        Set
            Me.w_Training_Schulung__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_Zuschnitt__c() As System.Nullable(Of Double)
        Get
            Return Me.w_Zuschnitt__cField
        End Get
        Set
            Me.w_Zuschnitt__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property W_Zuschnitt__cSpecified() As Boolean
        Get
            Return Me.w_Zuschnitt__cFieldSpecified
        End Get
        Set
            Me.w_Zuschnitt__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' WebToLeadText_1__c to WebToLeadText_5__c are five separate text slots. No length limit or
    ''' joining is applied here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WebToLeadText_1__c() As String
        Get
            Return Me.webToLeadText_1__cField
        End Get
        Set
            Me.webToLeadText_1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WebToLeadText_2__c() As String
        Get
            Return Me.webToLeadText_2__cField
        End Get
        Set
            Me.webToLeadText_2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WebToLeadText_3__c() As String
        Get
            Return Me.webToLeadText_3__cField
        End Get
        Set
            Me.webToLeadText_3__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WebToLeadText_4__c() As String
        Get
            Return Me.webToLeadText_4__cField
        End Get
        Set
            Me.webToLeadText_4__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WebToLeadText_5__c() As String
        Get
            Return Me.webToLeadText_5__cField
        End Get
        Set
            Me.webToLeadText_5__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Website is stored separately from Homepage__c. A value set in one does not appear in the
    ''' other's element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Website() As String
        Get
            Return Me.websiteField
        End Get
        Set
            Me.websiteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held as a String, so a code beginning with 0 keeps its leading zero. Converting it to a
    ''' number would drop that digit.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ZIP__c() As String
        Get
            Return Me.zIP__cField
        End Get
        Set
            Me.zIP__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Begins with a lower-case letter, and XML names are case-sensitive, so the element is
    ''' description__c exactly. It is distinct from the Description element above.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property description__c() As String
        Get
            Return Me.description__cField
        End Get
        Set
            Me.description__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' product_category__c and product_unit__c are plain strings. They are not tied to Product__c
    ''' or Product__r.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_category__c() As String
        Get
            Return Me.product_category__cField
        End Get
        Set
            Me.product_category__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_unit__c() As String
        Get
            Return Me.product_unit__cField
        End Get
        Set
            Me.product_unit__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held as text, not as a Date, so no date parsing or DataType handling applies to it. Whatever
    ''' string is stored is written unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property recall_time__c() As String
        Get
            Return Me.recall_time__cField
        End Get
        Set
            Me.recall_time__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another country-code string, separate from Phone_Country_Code1__c. Nothing in this class
    ''' picks one over the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property xPhone_Country_Code__c() As String
        Get
            Return Me.xPhone_Country_Code__cField
        End Get
        Set
            Me.xPhone_Country_Code__cField = value
        End Set
    End Property
End Class
