' Maps one Trade_show_Report__c record of the Salesforce enterprise SOAP API onto a .NET object
' that XmlSerializer reads from and writes to XML in the urn:sobject.enterprise.soap.sforce.com
' namespace. Each public property passes straight through to one private backing field, and no
' member validates, converts or computes anything, so the serialization attributes alone decide
' the wire format. Boolean, Double and Date values are Nullable and come with a second,
' XmlIgnore'd Boolean property ending in Specified; the serializer checks that flag before writing
' and sets it while reading. Strings, lookup objects and QueryResult collections have no such
' partner and fall back on nil elements. Callers set values and flags before serializing, and read
' both after a response is deserialized.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The XmlType namespace must match the one used in the messages: child elements in any other
''' namespace are skipped as unknown, which leaves the properties at their defaults. Serializable
''' lets binary formatters copy the private fields by field name, flag fields included, so renaming
''' a field breaks data already stored that way. DebuggerStepThrough makes the debugger step over
''' the many accessor bodies instead of entering each one, and DesignerCategory("code") opens the
''' class in code view.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Trade_show_Report__c
    Inherits sObject
    
    ''' <summary>
    ''' Fields and properties are laid out in ordinal, case-sensitive order of the property names,
    ''' compared by character code: digits come before capitals, capitals before '_', and '_' before
    ''' lowercase letters. That explains placements that look odd at first, such as
    ''' Einsch_tzung_2__c before Einsch_tzung__c and every lowercase-initial member at the very end.
    ''' Inserting a new member at its ordinal spot keeps the layout predictable.
    ''' </summary>
    Private accountNumber__cField As String
    
    ''' <summary>
    ''' Each Nullable(Of Boolean) field is followed by a Boolean flag field, and together they give
    ''' four wire states for one element: left out, nil, true and false. A new instance starts with
    ''' Nothing and False, so none of these elements is written until a caller raises the flag.
    ''' </summary>
    Private action1__cField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Flag fields are plain Boolean, not Nullable, so they default to False. Only the matching
    ''' Specified property reads or writes them, and nothing in the class raises them when the value
    ''' field changes.
    ''' </summary>
    Private action1__cFieldSpecified As Boolean
    
    Private action2__cField As System.Nullable(Of Boolean)
    
    Private action2__cFieldSpecified As Boolean
    
    Private action3__cField As System.Nullable(Of Boolean)
    
    Private action3__cFieldSpecified As Boolean
    
    Private action4__cField As System.Nullable(Of Boolean)
    
    Private action4__cFieldSpecified As Boolean
    
    Private action5__cField As System.Nullable(Of Boolean)
    
    Private action5__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Collection-valued members such as this one hold QueryResult references and have no Specified
    ''' partner. On writing, Nothing becomes an element with xsi:nil set to true. On reading, an
    ''' absent element and a nil one both leave the field Nothing, so the two cases cannot be told
    ''' apart afterwards.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    ''' <summary>
    ''' This field is declared as Nullable(Of Date) like the audit timestamps further down, but its
    ''' property is marked with DataType "date", so only the calendar day is exchanged.
    ''' </summary>
    Private activity_Due_Date__cField As System.Nullable(Of Date)
    
    Private activity_Due_Date__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the id string of a related user, while the next field holds the expanded User object
    ''' for the same lookup, following the platform's __c and __r naming. The two are independent
    ''' storage: assigning one never updates or clears the other, so a caller changing the link has
    ''' to set or clear each of them explicitly.
    ''' </summary>
    Private aktivit_t_zugeordnet_zu_Benutzer__cField As String
    
    ''' <summary>
    ''' User is also the object type behind CreatedBy and LastModifiedBy, so three different lookups
    ''' in this class nest a User element when set.
    ''' </summary>
    Private aktivit_t_zugeordnet_zu_Benutzer__rField As User
    
    Private aktivit_ten_Typ__cField As String
    
    Private art__cField As String
    
    ''' <summary>
    ''' Each of the 28 QueryResult members is written as a nil element while it is Nothing.
    ''' Serializing a record that sets only a few custom fields therefore still emits all 28 of
    ''' those elements.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contactname__cField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private country__cField As String
    
    ''' <summary>
    ''' Standard lookups follow the same id-plus-object pairing without the __c and __r suffixes:
    ''' CreatedById holds the id string and CreatedBy the User. LastModifiedBy, Owner and RecordType
    ''' pair up the same way with their Id properties.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Unlike the three date-only members, this timestamp is exchanged as a full xs:dateTime, so
    ''' the time of day and any zone marker survive a round trip.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private decision_period__cField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private eMail_Contact__cField As String
    
    Private eMail_Editor__cField As String
    
    Private eMail_VP__cField As String
    
    Private einsch_tzung_2__cField As String
    
    Private einsch_tzung__cField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' The interest block stores two flags per number, one with an _H suffix and one without, for
    ''' the numbers 1 to 17. For 18 to 23 only the _H flag exists, which makes 40 interest flags in
    ''' all. Code that addresses these members by number cannot assume that both variants exist for
    ''' every index.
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
    
    ''' <summary>
    ''' This is the first of the _H-only entries: there is no interest18__cField or matching
    ''' property, and the same holds for every number up to 23.
    ''' </summary>
    Private interest18_H__cField As System.Nullable(Of Boolean)
    
    Private interest18_H__cFieldSpecified As Boolean
    
    Private interest19_H__cField As System.Nullable(Of Boolean)
    
    Private interest19_H__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Interest1_H sits after Interest19_H because, after the shared prefix Interest1, the next
    ''' characters are '9' (code 57) and '_' (code 95). The ordinal layout therefore lists
    ''' Interest10 through Interest19 before Interest1, and Interest20 through Interest23 before
    ''' Interest2.
    ''' </summary>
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
    ''' Tri-state deletion marker with its own flag. A record read without this element reports
    ''' IsDeleted as Nothing and IsDeletedSpecified as False, not a False deletion state.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private kampagne__cField As String
    
    ''' <summary>
    ''' Campaign object for the lookup whose id string sits in the field above. Like every
    ''' object-typed member, it serializes as a nested element using the Campaign type's own
    ''' mapping.
    ''' </summary>
    Private kampagne__rField As Campaign
    
    Private languageCorrespondence__cField As String
    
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
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' The three opp_ slots each store a Produktbereich and a Produktkategorie string. These are
    ''' plain text with no Product2 object partner, unlike the four Opportunity H1 slots below.
    ''' </summary>
    Private opp_1_Produktbereich__cField As String
    
    Private opp_1_Produktkategorie__cField As String
    
    Private opp_2_Produktbereich__cField As String
    
    Private opp_2_Produktkategorie__cField As String
    
    Private opp_3_Produktbereich__cField As String
    
    Private opp_3_Produktkategorie__cField As String
    
    ''' <summary>
    ''' The __r suffix here names a collection of child records rather than a single parent. That is
    ''' why this member is a QueryResult, while every other __r member in the class holds exactly
    ''' one object.
    ''' </summary>
    Private opportunities__rField As QueryResult
    
    ''' <summary>
    ''' Opportunity slots 1 to 4 share one layout of five fields: an H1 id string with its Product2
    ''' object, an H string with no object partner, and a Double amount with its flag. The slots are
    ''' separate named members, and no array or index connects them.
    ''' </summary>
    Private opportunity1_H1__cField As String
    
    Private opportunity1_H1__rField As Product2
    
    Private opportunity1_H__cField As String
    
    ''' <summary>
    ''' Amounts are Nullable(Of Double) paired with a flag, so zero, Nothing and not-sent are three
    ''' different states for the same element.
    ''' </summary>
    Private opportunity1_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity1_Value_H__cFieldSpecified As Boolean
    
    Private opportunity2_H1__cField As String
    
    Private opportunity2_H1__rField As Product2
    
    Private opportunity2_H__cField As String
    
    Private opportunity2_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity2_Value_H__cFieldSpecified As Boolean
    
    Private opportunity3_H1__cField As String
    
    Private opportunity3_H1__rField As Product2
    
    Private opportunity3_H__cField As String
    
    Private opportunity3_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity3_Value_H__cFieldSpecified As Boolean
    
    Private opportunity4_H1__cField As String
    
    Private opportunity4_H1__rField As Product2
    
    Private opportunity4_H__cField As String
    
    Private opportunity4_Value_H__cField As System.Nullable(Of Double)
    
    Private opportunity4_Value_H__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Order_Machine__c and Quote_Machine__c are strings stored next to the estimate amounts but
    ''' not linked to them; changing one has no effect on any amount.
    ''' </summary>
    Private order_Machine__cField As String
    
    Private order_Value_Estimate__cField As System.Nullable(Of Double)
    
    Private order_Value_Estimate__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Name here is a type, not the String property Name declared later in this class. In an As
    ''' clause VB binds only to types, so this field holds an object of that type, while Me.Name is
    ''' a String.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private product_Group__cField As String
    
    ''' <summary>
    ''' Product2 is the target of seven lookups: Product__r, Produkt_1__r, Produkt_2__r and the four
    ''' Opportunity H1 objects. Each of them keeps its own id string and object field.
    ''' </summary>
    Private product__cField As String
    
    Private product__rField As Product2
    
    Private produkt_1__cField As String
    
    Private produkt_1__rField As Product2
    
    Private produkt_2__cField As String
    
    Private produkt_2__rField As Product2
    
    ''' <summary>
    ''' Quote_Estimate__c, Quote_Value_Estimate__c and Order_Value_Estimate__c are independent
    ''' Double fields. Nothing in this class derives one from another or from the opportunity
    ''' amounts.
    ''' </summary>
    Private quote_Estimate__cField As System.Nullable(Of Double)
    
    Private quote_Estimate__cFieldSpecified As Boolean
    
    Private quote_Machine__cField As String
    
    Private quote_Value_Estimate__cField As System.Nullable(Of Double)
    
    Private quote_Value_Estimate__cFieldSpecified As Boolean
    
    Private recordAssociatedGroupsField As QueryResult
    
    ''' <summary>
    ''' The RecordType object and the RecordTypeId string form another id-plus-object pair, and the
    ''' field's type and the property below share the identifier RecordType.
    ''' </summary>
    Private recordTypeField As RecordType
    
    Private recordTypeIdField As String
    
    ''' <summary>
    ''' Related_Account__c is uppercase-initial, while related_Kontakt__c, related_Lead__c and the
    ''' other related_ lookups are lowercase-initial. That is why they sit far apart in the ordinal
    ''' layout despite the shared prefix.
    ''' </summary>
    Private related_Account__cField As String
    
    Private related_Account__rField As Account
    
    Private report_Initiator__cField As String
    
    ''' <summary>
    ''' Report_Initiator__r is typed Sales_Rep_WIN__c, whereas related_Sales_Rep__r near the end is
    ''' typed Sales_Rep__c. The two lookups target different object types even though their names
    ''' look alike.
    ''' </summary>
    Private report_Initiator__rField As Sales_Rep_WIN__c
    
    Private reportsource__cField As String
    
    Private salutation__cField As String
    
    ''' <summary>
    ''' This is the second date-only member: its property carries DataType "date", so a time of day
    ''' stored here is dropped on serialization.
    ''' </summary>
    Private schlusstermin_der_Opp_s__cField As System.Nullable(Of Date)
    
    Private schlusstermin_der_Opp_s__cFieldSpecified As Boolean
    
    Private sharesField As QueryResult
    
    Private status__cField As String
    
    Private summary__cField As String
    
    ''' <summary>
    ''' Exchanged as xs:dateTime like CreatedDate, and its own flag decides whether it is written at
    ''' all.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' A single UserRecordAccess object with no Specified flag; the property and its type share one
    ''' identifier.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    Private visit_Type__cField As String
    
    ''' <summary>
    ''' The x1 to x3 slots each pair a Double amount, with its flag, and a String. Unlike the four
    ''' opportunity slots, they have no object-typed partner.
    ''' </summary>
    Private x1_Opportunity_Betrag__cField As System.Nullable(Of Double)
    
    Private x1_Opportunity_Betrag__cFieldSpecified As Boolean
    
    Private x1_Opportunity__cField As String
    
    Private x2_Opportunity_Betrag__cField As System.Nullable(Of Double)
    
    Private x2_Opportunity_Betrag__cFieldSpecified As Boolean
    
    Private x2_Opportunity__cField As String
    
    Private x3_Opportunity_Betrag__cField As System.Nullable(Of Double)
    
    Private x3_Opportunity_Betrag__cFieldSpecified As Boolean
    
    Private x3_Opportunity__cField As String
    
    ''' <summary>
    ''' From here on the property names begin with a lowercase letter. Lowercase codes (97 to 122)
    ''' exceed uppercase ones (65 to 90), so these members follow X3_Opportunity__c in the ordinal
    ''' layout.
    ''' </summary>
    Private description__cField As String
    
    Private next_Activity_2__cField As String
    
    Private next_Activity__cField As String
    
    ''' <summary>
    ''' product_categor__c, product_category_2__c, product_unit_2__c and product_unit__c are four
    ''' plain strings. None of them has a Product2 partner, even though Product__r and the Produkt
    ''' fields do.
    ''' </summary>
    Private product_categor__cField As String
    
    Private product_category_2__cField As String
    
    Private product_unit_2__cField As String
    
    Private product_unit__cField As String
    
    ''' <summary>
    ''' recall_time__c is held as a String, not a Date, so no date parsing or format check applies
    ''' to it.
    ''' </summary>
    Private recall_time__cField As String
    
    ''' <summary>
    ''' The last four lookups repeat the id-string plus object pairing, with the objects typed
    ''' Contact, Lead, Opportunity and Sales_Rep__c.
    ''' </summary>
    Private related_Kontakt__cField As String
    
    Private related_Kontakt__rField As Contact
    
    Private related_Lead__cField As String
    
    Private related_Lead__rField As Lead
    
    Private related_Opportunity__cField As String
    
    Private related_Opportunity__rField As Opportunity
    
    Private related_Sales_Rep__cField As String
    
    Private related_Sales_Rep__rField As Sales_Rep__c
    
    ''' <summary>
    ''' With IsNullable True and no Specified partner, a Nothing string is still written, as an
    ''' element carrying xsi:nil="true", rather than left out. The same applies to every String and
    ''' object-typed property below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountNumber__c() As String
        Get
            ' Getters return the field exactly as stored; no accessor in this class trims,
            ' defaults or formats a value on the way out.
            Return Me.accountNumber__cField
        End Get
        Set
            ' The setter stores whatever it receives, so this class does not check length, format
            ' or emptiness limits on the value.
            Me.accountNumber__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A worked example of the flag rule: with Action1__c = False and Action1__cSpecified = False,
    ''' the element is left out entirely and the XML carries no value for it. After setting
    ''' Action1__cSpecified = True, the same object writes
    ''' &lt;Action1__c&gt;false&lt;/Action1__c&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Action1__c() As System.Nullable(Of Boolean)
        Get
            Return Me.action1__cField
        End Get
        Set
            ' Assigning here does not touch Action1__cSpecified, so Action1__c = True on its own
            ' still produces no element when serialized.
            Me.action1__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer finds this flag purely by name, the value property's name plus Specified, and
    ''' XmlIgnore keeps the flag itself out of the XML. Renaming either member without the other
    ''' breaks the link, and the value element is then written every time.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Action1__cSpecified() As Boolean
        Get
            Return Me.action1__cFieldSpecified
        End Get
        Set
            ' During deserialization the serializer sets the flag to True whenever the element
            ' appears. After reading a response, False therefore means the element was absent, not
            ' that it was false.
            Me.action1__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reading Action2__c.Value while it holds Nothing throws InvalidOperationException.
    ''' GetValueOrDefault() returns False instead, which then cannot be told apart from a received
    ''' False.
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
    
    ''' <summary>
    ''' In a VB If test, a Nothing here behaves as False. If rec.Action3__c Then therefore skips the
    ''' branch both for a stored False and for a value that was never received.
    ''' </summary>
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
    
    ''' <summary>
    ''' The five Action flags are separate named members rather than an array, so code that treats
    ''' them as a list has to name each one.
    ''' </summary>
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
    ''' Setting Action5__c = Nothing with Action5__cSpecified = True writes an explicit nil element.
    ''' That is a different XML document from the one written when the flag is False, where the
    ''' element is missing altogether.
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
    ''' The stored QueryResult is whatever the setter or the deserializer assigned. This class never
    ''' fills, refreshes or empties the collection itself.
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
    ''' DataType "date" writes only the year, month and day. A value whose time is 14:30 serializes
    ''' as that bare date and reads back at 00:00, so the time of day does not survive a round trip.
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
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Activity_Due_Date__cSpecified() As Boolean
        Get
            Return Me.activity_Due_Date__cFieldSpecified
        End Get
        Set
            ' Clearing this flag after a date was received drops the element from the next
            ' serialization, while the date itself stays in memory.
            Me.activity_Due_Date__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Aktivit_t_zugeordnet_zu_Benutzer__c() As String
        Get
            Return Me.aktivit_t_zugeordnet_zu_Benutzer__cField
        End Get
        Set
            Me.aktivit_t_zugeordnet_zu_Benutzer__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The User object serializes as a nested element using that type's own mapping. When both this
    ''' and the id string are set, both elements are written, and nothing here checks that they name
    ''' the same user.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Aktivit_t_zugeordnet_zu_Benutzer__r() As User
        Get
            Return Me.aktivit_t_zugeordnet_zu_Benutzer__rField
        End Get
        Set
            Me.aktivit_t_zugeordnet_zu_Benutzer__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Aktivit_ten_Typ__c() As String
        Get
            Return Me.aktivit_ten_Typ__cField
        End Get
        Set
            Me.aktivit_ten_Typ__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Art__c() As String
        Get
            Return Me.art__cField
        End Get
        Set
            Me.art__cField = value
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
    Public Property Contactname__c() As String
        Get
            Return Me.contactname__cField
        End Get
        Set
            Me.contactname__cField = value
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
    Public Property Country__c() As String
        Get
            Return Me.country__cField
        End Get
        Set
            Me.country__cField = value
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
    ''' As an xs:dateTime, the text written depends on the value's Kind: a Utc value ends in Z, a
    ''' Local one carries the machine's current offset, and an Unspecified one has no zone at all.
    ''' One clock time can therefore denote different instants depending on how the value was
    ''' created.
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
    ''' The currency code is a free string. No list of codes is checked here, and it has no effect
    ''' on the Double amounts held by this class.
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
    Public Property Decision_period__c() As String
        Get
            Return Me.decision_period__cField
        End Get
        Set
            Me.decision_period__cField = value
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
    ''' The three EMail fields are unchecked strings; the class does not verify that they hold
    ''' addresses.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EMail_Contact__c() As String
        Get
            Return Me.eMail_Contact__cField
        End Get
        Set
            Me.eMail_Contact__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EMail_Editor__c() As String
        Get
            Return Me.eMail_Editor__cField
        End Get
        Set
            Me.eMail_Editor__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EMail_VP__c() As String
        Get
            Return Me.eMail_VP__cField
        End Get
        Set
            Me.eMail_VP__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Einsch_tzung_2__c and Einsch_tzung__c are unrelated storage slots, and setting one leaves
    ''' the other as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Einsch_tzung_2__c() As String
        Get
            Return Me.einsch_tzung_2__cField
        End Get
        Set
            Me.einsch_tzung_2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Einsch_tzung__c() As String
        Get
            Return Me.einsch_tzung__cField
        End Get
        Set
            Me.einsch_tzung__cField = value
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
    ''' Interest10_H__c and Interest10__c are separate members with separate flags. The serializer
    ''' writes each only when its own Specified flag is True, whatever the other holds.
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
    ''' Setting IsDeleted changes only the element this object serializes; the class performs no
    ''' deletion or other action when it is assigned.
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
    Public Property Kampagne__c() As String
        Get
            Return Me.kampagne__cField
        End Get
        Set
            Me.kampagne__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Kampagne__r() As Campaign
        Get
            Return Me.kampagne__rField
        End Get
        Set
            Me.kampagne__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LanguageCorrespondence__c() As String
        Get
            Return Me.languageCorrespondence__cField
        End Get
        Set
            Me.languageCorrespondence__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' LastActivityDate is the third date-only member, alongside Activity_Due_Date__c and
    ''' Schlusstermin_der_Opp_s__c. Every other Date member in this class is written with its time.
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
    ''' LastModifiedDate, CreatedDate, LastReferencedDate, LastViewedDate and SystemModstamp share
    ''' the Kind-dependent dateTime text described at CreatedDate. Each still needs its own flag
    ''' raised to be written.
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
    ''' Inside this class, an unqualified Name used as a value binds to this String property, while
    ''' in an As clause it means the Name type held by Owner. Code added here has to keep those two
    ''' meanings apart.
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
    
    ''' <summary>
    ''' Notes and NotesAndAttachments are separate collections, and neither is computed from the
    ''' other here.
    ''' </summary>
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
    Public Property Opp_1_Produktbereich__c() As String
        Get
            Return Me.opp_1_Produktbereich__cField
        End Get
        Set
            Me.opp_1_Produktbereich__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opp_1_Produktkategorie__c() As String
        Get
            Return Me.opp_1_Produktkategorie__cField
        End Get
        Set
            Me.opp_1_Produktkategorie__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opp_2_Produktbereich__c() As String
        Get
            Return Me.opp_2_Produktbereich__cField
        End Get
        Set
            Me.opp_2_Produktbereich__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opp_2_Produktkategorie__c() As String
        Get
            Return Me.opp_2_Produktkategorie__cField
        End Get
        Set
            Me.opp_2_Produktkategorie__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opp_3_Produktbereich__c() As String
        Get
            Return Me.opp_3_Produktbereich__cField
        End Get
        Set
            Me.opp_3_Produktbereich__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opp_3_Produktkategorie__c() As String
        Get
            Return Me.opp_3_Produktkategorie__cField
        End Get
        Set
            Me.opp_3_Produktkategorie__cField = value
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
    ''' Opportunity1_H1__c holds the Product2 id that Opportunity1_H1__r expands, while
    ''' Opportunity1_H__c beside it is a plain string with no object partner.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity1_H1__c() As String
        Get
            Return Me.opportunity1_H1__cField
        End Get
        Set
            Me.opportunity1_H1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity1_H1__r() As Product2
        Get
            Return Me.opportunity1_H1__rField
        End Get
        Set
            Me.opportunity1_H1__rField = value
        End Set
    End Property
    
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
    ''' Amounts are binary Double values: 0.1 + 0.2 gives 0.30000000000000004, and the serializer
    ''' writes the round-trip text of the stored value. Amounts built by arithmetic can therefore
    ''' show extra digits in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity1_Value_H__c() As System.Nullable(Of Double)
        Get
            Return Me.opportunity1_Value_H__cField
        End Get
        Set
            ' The Double is stored as given. NaN and infinities are not rejected here and are
            ' written as the text NaN, INF or -INF.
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
    Public Property Opportunity2_H1__c() As String
        Get
            Return Me.opportunity2_H1__cField
        End Get
        Set
            Me.opportunity2_H1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity2_H1__r() As Product2
        Get
            Return Me.opportunity2_H1__rField
        End Get
        Set
            Me.opportunity2_H1__rField = value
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
    Public Property Opportunity3_H1__c() As String
        Get
            Return Me.opportunity3_H1__cField
        End Get
        Set
            Me.opportunity3_H1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity3_H1__r() As Product2
        Get
            Return Me.opportunity3_H1__rField
        End Get
        Set
            Me.opportunity3_H1__rField = value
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
    Public Property Opportunity4_H1__c() As String
        Get
            Return Me.opportunity4_H1__cField
        End Get
        Set
            Me.opportunity4_H1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunity4_H1__r() As Product2
        Get
            Return Me.opportunity4_H1__rField
        End Get
        Set
            Me.opportunity4_H1__rField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Order_Machine__c() As String
        Get
            Return Me.order_Machine__cField
        End Get
        Set
            Me.order_Machine__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Zero is a real amount here. Order_Value_Estimate__c = 0 with its flag True writes 0, whereas
    ''' with the flag False the element is omitted whatever the number.
    ''' </summary>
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
    
    ''' <summary>
    ''' Owner holds the Name-typed object and OwnerId holds the id string. As with the other pairs,
    ''' neither setter updates the other.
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
    Public Property Product_Group__c() As String
        Get
            Return Me.product_Group__cField
        End Get
        Set
            Me.product_Group__cField = value
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Produkt_1__c() As String
        Get
            Return Me.produkt_1__cField
        End Get
        Set
            Me.produkt_1__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Produkt_1__r() As Product2
        Get
            Return Me.produkt_1__rField
        End Get
        Set
            Me.produkt_1__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Produkt_2__c() As String
        Get
            Return Me.produkt_2__cField
        End Get
        Set
            Me.produkt_2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Produkt_2__r() As Product2
        Get
            Return Me.produkt_2__rField
        End Get
        Set
            Me.produkt_2__rField = value
        End Set
    End Property
    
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
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property and its type share the identifier RecordType. The As clause means the type,
    ''' while an unqualified RecordType used as a value inside this class binds to the property.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Related_Account__c() As String
        Get
            Return Me.related_Account__cField
        End Get
        Set
            Me.related_Account__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Related_Account__r() As Account
        Get
            Return Me.related_Account__rField
        End Get
        Set
            Me.related_Account__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Report_Initiator__c() As String
        Get
            Return Me.report_Initiator__cField
        End Get
        Set
            Me.report_Initiator__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Report_Initiator__r() As Sales_Rep_WIN__c
        Get
            Return Me.report_Initiator__rField
        End Get
        Set
            Me.report_Initiator__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Reportsource__c() As String
        Get
            Return Me.reportsource__cField
        End Get
        Set
            Me.reportsource__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Salutation__c() As String
        Get
            Return Me.salutation__cField
        End Get
        Set
            Me.salutation__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both the value and its flag must be set for this date to be sent, and the time-of-day loss
    ''' described at Activity_Due_Date__c applies here as well.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Schlusstermin_der_Opp_s__c() As System.Nullable(Of Date)
        Get
            Return Me.schlusstermin_der_Opp_s__cField
        End Get
        Set
            Me.schlusstermin_der_Opp_s__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Schlusstermin_der_Opp_s__cSpecified() As Boolean
        Get
            Return Me.schlusstermin_der_Opp_s__cFieldSpecified
        End Get
        Set
            Me.schlusstermin_der_Opp_s__cFieldSpecified = value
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
    ''' Status__c is a free String, and no set of allowed values is enforced by this class, so any
    ''' text assigned is sent unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status__c() As String
        Get
            Return Me.status__cField
        End Get
        Set
            Me.status__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Summary__c() As String
        Get
            Return Me.summary__cField
        End Get
        Set
            Me.summary__cField = value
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
    Public Property Visit_Type__c() As String
        Get
            Return Me.visit_Type__cField
        End Get
        Set
            Me.visit_Type__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' X1_Opportunity_Betrag__c is written only when its Specified flag is True. X1_Opportunity__c,
    ''' a String, is written as nil when Nothing. A slot can therefore leave its amount out of the
    ''' XML, but it always writes its string element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property X1_Opportunity_Betrag__c() As System.Nullable(Of Double)
        Get
            Return Me.x1_Opportunity_Betrag__cField
        End Get
        Set
            Me.x1_Opportunity_Betrag__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property X1_Opportunity_Betrag__cSpecified() As Boolean
        Get
            Return Me.x1_Opportunity_Betrag__cFieldSpecified
        End Get
        Set
            Me.x1_Opportunity_Betrag__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property X1_Opportunity__c() As String
        Get
            Return Me.x1_Opportunity__cField
        End Get
        Set
            Me.x1_Opportunity__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property X2_Opportunity_Betrag__c() As System.Nullable(Of Double)
        Get
            Return Me.x2_Opportunity_Betrag__cField
        End Get
        Set
            Me.x2_Opportunity_Betrag__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property X2_Opportunity_Betrag__cSpecified() As Boolean
        Get
            Return Me.x2_Opportunity_Betrag__cFieldSpecified
        End Get
        Set
            Me.x2_Opportunity_Betrag__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property X2_Opportunity__c() As String
        Get
            Return Me.x2_Opportunity__cField
        End Get
        Set
            Me.x2_Opportunity__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property X3_Opportunity_Betrag__c() As System.Nullable(Of Double)
        Get
            Return Me.x3_Opportunity_Betrag__cField
        End Get
        Set
            Me.x3_Opportunity_Betrag__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property X3_Opportunity_Betrag__cSpecified() As Boolean
        Get
            Return Me.x3_Opportunity_Betrag__cFieldSpecified
        End Get
        Set
            Me.x3_Opportunity_Betrag__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property X3_Opportunity__c() As String
        Get
            Return Me.x3_Opportunity__cField
        End Get
        Set
            Me.x3_Opportunity__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No ElementName is given, so each XML element name is the property name verbatim, lowercase d
    ''' included. Renaming a property, or changing its letter case, changes the element the
    ''' serializer writes and expects.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property next_Activity_2__c() As String
        Get
            Return Me.next_Activity_2__cField
        End Get
        Set
            Me.next_Activity_2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property next_Activity__c() As String
        Get
            Return Me.next_Activity__cField
        End Get
        Set
            Me.next_Activity__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_categor__c() As String
        Get
            Return Me.product_categor__cField
        End Get
        Set
            Me.product_categor__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_category_2__c() As String
        Get
            Return Me.product_category_2__cField
        End Get
        Set
            Me.product_category_2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_unit_2__c() As String
        Get
            Return Me.product_unit_2__cField
        End Get
        Set
            Me.product_unit_2__cField = value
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
    ''' related_Kontakt__c carries the Contact id and related_Kontakt__r the Contact object. The
    ''' lowercase initial places both after every uppercase-named member.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Kontakt__c() As String
        Get
            Return Me.related_Kontakt__cField
        End Get
        Set
            Me.related_Kontakt__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Kontakt__r() As Contact
        Get
            Return Me.related_Kontakt__rField
        End Get
        Set
            Me.related_Kontakt__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Lead__c() As String
        Get
            Return Me.related_Lead__cField
        End Get
        Set
            Me.related_Lead__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Lead__r() As Lead
        Get
            Return Me.related_Lead__rField
        End Get
        Set
            Me.related_Lead__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Opportunity__c() As String
        Get
            Return Me.related_Opportunity__cField
        End Get
        Set
            Me.related_Opportunity__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Opportunity__r() As Opportunity
        Get
            Return Me.related_Opportunity__rField
        End Get
        Set
            Me.related_Opportunity__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Sales_Rep__c() As String
        Get
            Return Me.related_Sales_Rep__cField
        End Get
        Set
            Me.related_Sales_Rep__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is the final lookup object, typed Sales_Rep__c and paired with related_Sales_Rep__c
    ''' above. Like the other pairs, it is set and read independently of its id string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property related_Sales_Rep__r() As Sales_Rep__c
        Get
            Return Me.related_Sales_Rep__rField
        End Get
        Set
            ' The class declares no constructor, so VB supplies the parameterless one that
            ' XmlSerializer needs, and every field starts at its default: Nothing for values and
            ' objects, False for flags.
            Me.related_Sales_Rep__rField = value
        End Set
    End Property
End Class
