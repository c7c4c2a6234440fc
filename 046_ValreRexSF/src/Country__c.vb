' Classes here map Salesforce enterprise SOAP API record types onto .NET objects that
' XmlSerializer reads from and writes to SOAP messages. They cover a country record, two tag
' records that point back to a country or a country region, and a field-history row for a country.
' Each class inherits sObject, so any of them can travel wherever that base type is expected, and
' each serialized property becomes one child element of the same name. Value-typed fields come in
' pairs: the nullable value, plus a Boolean Specified flag that the serializer checks before
' writing the element and sets when it reads one. No class holds logic or shared state, so correct
' behavior rests on the attributes and property names matching the service's schema.
Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization


''' <summary>
''' XmlType binds the class to the enterprise sobject namespace, so its elements only match SOAP
''' content qualified with that namespace. DebuggerStepThrough makes the debugger skip the
''' auto-property accessors, and Serializable also permits binary serialization of instances.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Country__c
    Inherits sObject

    ''' <summary>
    ''' Related lists arrive as QueryResult objects. IsNullable true means a Nothing value is
    ''' written as an element carrying xsi:nil rather than left out of the message.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Attachments() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult

    ''' <summary>
    ''' CreatedBy and CreatedById travel as separate elements with no code linking them, so setting
    ''' the Id does not fill in the related object, and setting the object does not fill in the Id.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String

    ''' <summary>
    ''' Read together with CreatedDateSpecified: the serializer writes this element only when that
    ''' flag is True, and sets the flag to True when it reads the element. A returned record can
    ''' therefore be checked for whether the date was present at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. Only its name, the property name plus
    ''' Specified, ties it to CreatedDate, so renaming either one silently breaks the pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DuplicateRecordItems() As QueryResult

    ''' <summary>
    ''' Setting EU_Member__c to True while EU_Member__cSpecified stays False leaves the element out
    ''' of the outgoing XML entirely, so both must be set together when sending a value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EU_Member__c() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EU_Member__cSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Emails() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventRelations() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Feeds() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult

    ''' <summary>
    ''' Numeric fields are typed Double, so a whole number such as 3 comes back as 3.0, and callers
    ''' needing an integer must convert it themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Housenumber_rule__c() As System.Nullable(Of Double)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Housenumber_rule__cSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Iso2Code__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Iso3Code__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LookedUpFromActivities() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Notes() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotesAndAttachments() As QueryResult

    ''' <summary>
    ''' Owner and OwnerId follow the same pattern as CreatedBy: two independent elements that the
    ''' class never keeps in step.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordAssociatedGroups() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tags() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TaskRelations() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TopicAssignments() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess

    ''' <summary>
    ''' Like the other QueryResult members, this is Nothing unless the response actually contained
    ''' the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property W_country_region__r() As QueryResult

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property World_Region__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property autoassign_aktiv__c() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property autoassign_aktiv__cSpecified() As Boolean

    ''' <summary>
    ''' Same Double-plus-Specified pairing as Housenumber_rule__c; an absent element leaves the
    ''' value Nothing and the flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property country_number__c() As System.Nullable(Of Double)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property country_number__cSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property default_credit_indicator__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property default_language__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property flag__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property international_area_code__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property language_code_Iso639_1__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property number_code__c() As System.Nullable(Of Double)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property number_code__cSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property phone_number_rule__c() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property region_required__c() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property region_required__cSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zipcode_POBox_required__c() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zipcode_POBox_required__cSpecified() As Boolean

    ''' <summary>
    ''' A stored length of 5 deserializes as 5.0 with zipcode_length__cSpecified True. When the
    ''' element is absent, the value stays Nothing and the flag stays False, so check the flag or
    ''' HasValue before using it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zipcode_length__c() As System.Nullable(Of Double)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zipcode_length__cSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zipcode_required__c() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zipcode_required__cSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zipcode_rule__c() As System.Nullable(Of Double)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property zipcode_rule__cSpecified() As Boolean

    ''' <summary>
    ''' String fields have no Specified partner. Leaving this Nothing still writes the element, as
    ''' xsi:nil, because IsNullable is true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property zipcode_template__c() As String
End Class

''' <summary>
''' Shares its shape with Country__Tag below; the two differ only in the type of Item, which is
''' Country_region__c here and Country__c there.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Country_region__Tag
    Inherits sObject

    ''' <summary>
    ''' Same value-plus-Specified pairing as in Country__c; the flag must be True for the date to be
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean

    ''' <summary>
    ''' Item and ItemId are independent elements: one holds the related record object, the other its
    ''' Id string, and nothing copies one into the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Country_region__c

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean

    ''' <summary>
    ''' TagDefinition and TagDefinitionId form another unlinked object-and-Id pair.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
End Class

''' <summary>
''' Same layout as Country_region__Tag, with Item typed as Country__c.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Country__Tag
    Inherits sObject

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean

    ''' <summary>
    ''' Typed as Country__c, so a deserialized tag can expose the full country record when the
    ''' response carries it, alongside the ItemId string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Country__c

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
End Class

''' <summary>
''' Pairs a parent country, through Parent and ParentId, with a field name and two untyped values,
''' plus the usual creation and deletion fields.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Country__History
    Inherits sObject

    ''' <summary>
    ''' Typed as Name rather than User as in Country__c, so code reading creators from both classes
    ''' cannot share one variable type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeletedSpecified() As Boolean

    ''' <summary>
    ''' Declared as Object, so XmlSerializer records the runtime type with an xsi:type attribute
    ''' when writing and picks the type from that attribute when reading. Callers must test the
    ''' returned type before casting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object

    ''' <summary>
    ''' Parent carries the related country object and ParentId its Id string. As elsewhere, they are
    ''' separate elements with no code keeping them consistent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Country__c

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
End Class
