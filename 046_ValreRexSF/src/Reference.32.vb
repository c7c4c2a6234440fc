' Defines three XML-serializable record classes, QuoteLineItem, OpportunityLineItem and
' PricebookEntry, which XmlSerializer writes and reads as elements of the
' urn:sobject.enterprise.soap.sforce.com namespace inside SOAP messages. Each is a partial class
' deriving from ValreRex.SF.sObject that holds private backing fields behind plain get/set
' properties, so values pass through unchanged and no member checks or derives anything. Every
' nullable value-type property is paired with an ignored XxxSpecified Boolean, which the
' serializer reads to decide whether to write that element and sets when it finds the element on
' input. Related records appear twice, as a nested object and as a separate Id string, and the
' three classes point at one another through those nested properties.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class QuoteLineItem
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Fields back QuoteLineItem's properties one to one. Boolean Specified fields start False, so
    ''' a new instance writes none of its nullable value-type elements until a caller sets the
    ''' flags. String and object fields start as Nothing and, because their elements are IsNullable,
    ''' are written as explicit xsi:nil elements rather than left out.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Holds the creation timestamp; whether it is written depends on createdDateFieldSpecified,
    ''' not on whether this field is Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Discount is kept as a Double? with its own Specified flag, so zero, Nothing and absent are
    ''' three distinct states on the wire.
    ''' </summary>
    Private discountField As System.Nullable(Of Double)
    
    Private discountFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lineNumberField As String
    
    Private listPriceField As System.Nullable(Of Double)
    
    Private listPriceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The nested line item object and its Id string are separate fields, and setting one never
    ''' updates the other; callers must keep them consistent themselves.
    ''' </summary>
    Private opportunityLineItemField As OpportunityLineItem
    
    Private opportunityLineItemIdField As String
    
    Private pricebookEntryField As PricebookEntry
    
    Private pricebookEntryIdField As String
    
    Private product2Field As Product2
    
    Private product2IdField As String
    
    Private quantityField As System.Nullable(Of Double)
    
    Private quantityFieldSpecified As Boolean
    
    Private quoteField As Quote
    
    Private quoteIdField As String
    
    Private serviceDateField As System.Nullable(Of Date)
    
    Private serviceDateFieldSpecified As Boolean
    
    Private sortOrderField As System.Nullable(Of Integer)
    
    Private sortOrderFieldSpecified As Boolean
    
    Private subtotalField As System.Nullable(Of Double)
    
    Private subtotalFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private totalPriceField As System.Nullable(Of Double)
    
    Private totalPriceFieldSpecified As Boolean
    
    Private unitPriceField As System.Nullable(Of Double)
    
    Private unitPriceFieldSpecified As Boolean
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' extern_Id__c and the next field keep the element spelling used on the wire, so their names
    ''' must not be tidied or the XML element names change.
    ''' </summary>
    Private extern_Id__cField As String
    
    ''' <summary>
    ''' Note this spelling, inter_company_price_EUR__c, differs from the intercompany_price_EUR__c
    ''' member of OpportunityLineItem, so copying between the two classes must map it by hand.
    ''' </summary>
    Private inter_company_price_EUR__cField As System.Nullable(Of Double)
    
    Private inter_company_price_EUR__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' No ElementName is given, so the element is named after the property; renaming CreatedBy
    ''' renames the XML element and breaks matching with the service schema. A Nothing value is
    ''' written as &lt;CreatedBy xsi:nil="true"/&gt;.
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
    ''' With no DataType set, the Date? is written as an xs:dateTime and keeps its time of day,
    ''' unlike ServiceDate below.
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
    ''' XmlIgnore keeps this flag out of the XML; XmlSerializer links it to CreatedDate purely by
    ''' the name CreatedDate plus Specified, so renaming either side silently detaches them and the
    ''' date is then always written.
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Discount = 10 with DiscountSpecified False writes no Discount element; setting the
    ''' flag True writes &lt;Discount&gt;10&lt;/Discount&gt;; Discount = Nothing with the flag True
    ''' writes &lt;Discount xsi:nil="true"/&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Discount() As System.Nullable(Of Double)
        Get
            Return Me.discountField
        End Get
        Set
            Me.discountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DiscountSpecified() As Boolean
        Get
            Return Me.discountFieldSpecified
        End Get
        Set
            Me.discountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted is a Boolean? so that a missing value reads as Nothing instead of False; the
    ''' serializer fills it only when the element is present.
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
    ''' LineNumber is a String, so any text round-trips as given, and Nothing is sent as a nil
    ''' element rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LineNumber() As String
        Get
            Return Me.lineNumberField
        End Get
        Set
            Me.lineNumberField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListPrice() As System.Nullable(Of Double)
        Get
            Return Me.listPriceField
        End Get
        Set
            Me.listPriceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ListPriceSpecified() As Boolean
        Get
            Return Me.listPriceFieldSpecified
        End Get
        Set
            Me.listPriceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityLineItem() As OpportunityLineItem
        Get
            Return Me.opportunityLineItemField
        End Get
        Set
            Me.opportunityLineItemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityLineItemId() As String
        Get
            Return Me.opportunityLineItemIdField
        End Get
        Set
            Me.opportunityLineItemIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PricebookEntry() As PricebookEntry
        Get
            Return Me.pricebookEntryField
        End Get
        Set
            Me.pricebookEntryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PricebookEntryId() As String
        Get
            Return Me.pricebookEntryIdField
        End Get
        Set
            Me.pricebookEntryIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product2() As Product2
        Get
            Return Me.product2Field
        End Get
        Set
            Me.product2Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product2Id() As String
        Get
            Return Me.product2IdField
        End Get
        Set
            Me.product2IdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Quantity is a Double?, so fractional quantities such as 2.5 are accepted and written as
    ''' "2.5" in XML number form regardless of the thread culture.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Quantity() As System.Nullable(Of Double)
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' During deserialization the serializer sets this to True whenever a Quantity element is
    ''' found, including a nil one, so after reading, True with Nothing means "sent as nil" and
    ''' False means "not sent".
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set
            Me.quantityFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Quote() As Quote
        Get
            Return Me.quoteField
        End Get
        Set
            Me.quoteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteId() As String
        Get
            Return Me.quoteIdField
        End Get
        Set
            Me.quoteIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType "date" makes this an xs:date, so only year, month and day are written and any time
    ''' part of the value is dropped on output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ServiceDate() As System.Nullable(Of Date)
        Get
            Return Me.serviceDateField
        End Get
        Set
            Me.serviceDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The flag must be True for ServiceDate to be written at all; a ServiceDate assigned without
    ''' setting it is lost on serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ServiceDateSpecified() As Boolean
        Get
            Return Me.serviceDateFieldSpecified
        End Get
        Set
            Me.serviceDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' SortOrder is an Integer?, so incoming text must parse as a 32-bit integer; a value such as
    ''' "1.5" or one beyond Int32 range makes the whole deserialize call fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set
            Me.sortOrderFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Subtotal, TotalPrice and UnitPrice are stored exactly as assigned; none of these setters
    ''' derives one amount from Quantity, UnitPrice or Discount.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subtotal() As System.Nullable(Of Double)
        Get
            Return Me.subtotalField
        End Get
        Set
            Me.subtotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SubtotalSpecified() As Boolean
        Get
            Return Me.subtotalFieldSpecified
        End Get
        Set
            Me.subtotalFieldSpecified = value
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
    
    ''' <summary>
    ''' As with the other amounts, TotalPrice is sent only when TotalPriceSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalPrice() As System.Nullable(Of Double)
        Get
            Return Me.totalPriceField
        End Get
        Set
            Me.totalPriceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalPriceSpecified() As Boolean
        Get
            Return Me.totalPriceFieldSpecified
        End Get
        Set
            Me.totalPriceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' UnitPrice is independent of the UnitPrice of any nested PricebookEntry; the two are not
    ''' synchronized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UnitPrice() As System.Nullable(Of Double)
        Get
            Return Me.unitPriceField
        End Get
        Set
            Me.unitPriceField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UnitPriceSpecified() As Boolean
        Get
            Return Me.unitPriceFieldSpecified
        End Get
        Set
            Me.unitPriceFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' UserRecordAccess is a reference type with no Specified pair, so it is always written, as nil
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
    
    ''' <summary>
    ''' String field with no Specified flag; Nothing is written as an explicit nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property extern_Id__c() As String
        Get
            Return Me.extern_Id__cField
        End Get
        Set
            Me.extern_Id__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Double? value whose element name keeps the exact spelling of the property, underscores
    ''' included.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property inter_company_price_EUR__c() As System.Nullable(Of Double)
        Get
            Return Me.inter_company_price_EUR__cField
        End Get
        Set
            Me.inter_company_price_EUR__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls whether inter_company_price_EUR__c is written; the serializer pairs the two by the
    ''' shared name prefix.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property inter_company_price_EUR__cSpecified() As Boolean
        Get
            Return Me.inter_company_price_EUR__cFieldSpecified
        End Get
        Set
            Me.inter_company_price_EUR__cFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class OpportunityLineItem
    Inherits ValreRex.SF.sObject

    ''' <summary>
    ''' Fields back OpportunityLineItem's properties. The class mirrors QuoteLineItem in most
    ''' members but is an unrelated type, lacking Discount, LineNumber, Subtotal and the quote link
    ''' while adding Name, ProductCode and the opportunity link, so values cannot be assigned
    ''' between the two classes directly.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private descriptionField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private listPriceField As System.Nullable(Of Double)

    Private listPriceFieldSpecified As Boolean

    Private nameField As String

    Private opportunityField As Opportunity

    Private opportunityIdField As String

    Private pricebookEntryField As PricebookEntry

    Private pricebookEntryIdField As String

    Private product2Field As Product2

    Private product2IdField As String

    Private productCodeField As String

    Private quantityField As System.Nullable(Of Double)

    Private quantityFieldSpecified As Boolean

    Private serviceDateField As System.Nullable(Of Date)

    Private serviceDateFieldSpecified As Boolean

    Private sortOrderField As System.Nullable(Of Integer)

    Private sortOrderFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private totalPriceField As System.Nullable(Of Double)

    Private totalPriceFieldSpecified As Boolean

    Private unitPriceField As System.Nullable(Of Double)

    Private unitPriceFieldSpecified As Boolean

    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' Spelled intercompany without the underscore, unlike the matching QuoteLineItem field; the
    ''' element name follows this spelling.
    ''' </summary>
    Private intercompany_price_EUR__cField As System.Nullable(Of Double)

    Private intercompany_price_EUR__cFieldSpecified As Boolean

    ''' <summary>
    ''' Nested User object; when set, its own public members are written inside the CreatedBy
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as xs:dateTime with its time kept, but only when CreatedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with IsDeleted by name; with it False, an IsDeleted value is never written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property ListPrice() As System.Nullable(Of Double)
        Get
            Return Me.listPriceField
        End Get
        Set
            Me.listPriceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ListPriceSpecified() As Boolean
        Get
            Return Me.listPriceFieldSpecified
        End Get
        Set
            Me.listPriceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Name is a String with no Specified flag, so leaving it Nothing still emits a nil Name
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    ''' <summary>
    ''' Nested Opportunity record; XmlSerializer writes nested objects by value, so one Opportunity
    ''' shared by several line items is repeated in full under each.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Opportunity() As Opportunity
        Get
            Return Me.opportunityField
        End Get
        Set
            Me.opportunityField = value
        End Set
    End Property

    ''' <summary>
    ''' Kept independently of the Opportunity property; assigning one does not fill in the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property OpportunityId() As String
        Get
            Return Me.opportunityIdField
        End Get
        Set
            Me.opportunityIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PricebookEntry() As PricebookEntry
        Get
            Return Me.pricebookEntryField
        End Get
        Set
            Me.pricebookEntryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property PricebookEntryId() As String
        Get
            Return Me.pricebookEntryIdField
        End Get
        Set
            Me.pricebookEntryIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Product2() As Product2
        Get
            Return Me.product2Field
        End Get
        Set
            Me.product2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Product2Id() As String
        Get
            Return Me.product2IdField
        End Get
        Set
            Me.product2IdField = value
        End Set
    End Property

    ''' <summary>
    ''' ProductCode is a plain String here, separate from any ProductCode on the nested Product2 or
    ''' PricebookEntry.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property ProductCode() As String
        Get
            Return Me.productCodeField
        End Get
        Set
            Me.productCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' Double? quantity; it is only written when QuantitySpecified is True, so the two must be set
    ''' together.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Quantity() As System.Nullable(Of Double)
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property QuantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set
            Me.quantityFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' xs:date element: any time of day in the value is dropped when it is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>
    Public Property ServiceDate() As System.Nullable(Of Date)
        Get
            Return Me.serviceDateField
        End Get
        Set
            Me.serviceDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ServiceDateSpecified() As Boolean
        Get
            Return Me.serviceDateFieldSpecified
        End Get
        Set
            Me.serviceDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Integer? sort position; input text that is not a valid Int32 makes deserialization fail.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set
            Me.sortOrderFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; nothing in these accessors relates TotalPrice to Quantity or UnitPrice.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property TotalPrice() As System.Nullable(Of Double)
        Get
            Return Me.totalPriceField
        End Get
        Set
            Me.totalPriceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property TotalPriceSpecified() As Boolean
        Get
            Return Me.totalPriceFieldSpecified
        End Get
        Set
            Me.totalPriceFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property UnitPrice() As System.Nullable(Of Double)
        Get
            Return Me.unitPriceField
        End Get
        Set
            Me.unitPriceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UnitPriceSpecified() As Boolean
        Get
            Return Me.unitPriceFieldSpecified
        End Get
        Set
            Me.unitPriceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' No Specified pair, so this element is always present in output, nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name comes from the property name, so it is intercompany_price_EUR__c here but
    ''' inter_company_price_EUR__c on QuoteLineItem.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property intercompany_price_EUR__c() As System.Nullable(Of Double)
        Get
            Return Me.intercompany_price_EUR__cField
        End Get
        Set
            Me.intercompany_price_EUR__cField = value
        End Set
    End Property

    ''' <summary>
    ''' The serializer links this flag to intercompany_price_EUR__c by name; it must be True for the
    ''' price to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property intercompany_price_EUR__cSpecified() As Boolean
        Get
            Return Me.intercompany_price_EUR__cFieldSpecified
        End Get
        Set
            Me.intercompany_price_EUR__cFieldSpecified = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>
Partial Public Class PricebookEntry
    Inherits ValreRex.SF.sObject

    ''' <summary>
    ''' Fields back PricebookEntry's properties. Besides the single nested Pricebook2 and Product2
    ''' objects, two fields hold QueryResult values for related line items, and three Boolean?
    ''' members, IsActive, IsDeleted and UseStandardPrice, each carry a Specified flag.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    ''' <summary>
    ''' IsActive is a Boolean?, so absent, nil and False stay distinguishable through
    ''' isActiveFieldSpecified.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)

    Private isActiveFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private nameField As String

    ''' <summary>
    ''' Holds a QueryResult rather than an array; it is written as a single nested element, nil when
    ''' Nothing.
    ''' </summary>
    Private opportunityLineItemsField As QueryResult

    Private pricebook2Field As Pricebook2

    Private pricebook2IdField As String

    Private product2Field As Product2

    Private product2IdField As String

    Private productCodeField As String

    ''' <summary>
    ''' Like opportunityLineItemsField, a QueryResult written as one nested element with no
    ''' Specified flag.
    ''' </summary>
    Private quoteLineItemsField As QueryResult

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private unitPriceField As System.Nullable(Of Double)

    Private unitPriceFieldSpecified As Boolean

    ''' <summary>
    ''' Boolean? paired with useStandardPriceFieldSpecified; both default to Nothing and False on a
    ''' new instance.
    ''' </summary>
    Private useStandardPriceField As System.Nullable(Of Boolean)

    Private useStandardPriceFieldSpecified As Boolean

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' Only written when IsActiveSpecified is True; assigning IsActive alone leaves the element
    ''' out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property

    ''' <summary>
    ''' Set by the serializer when an IsActive element is read, even a nil one, so True with Nothing
    ''' means it came back as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' String with no Specified flag, always written and nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    ''' <summary>
    ''' Nested QueryResult; its content is serialized by value inside an OpportunityLineItems
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property OpportunityLineItems() As QueryResult
        Get
            Return Me.opportunityLineItemsField
        End Get
        Set
            Me.opportunityLineItemsField = value
        End Set
    End Property

    ''' <summary>
    ''' Nested Pricebook2 object kept separately from Pricebook2Id; the two are not synchronized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Pricebook2() As Pricebook2
        Get
            Return Me.pricebook2Field
        End Get
        Set
            Me.pricebook2Field = value
        End Set
    End Property

    ''' <summary>
    ''' Id string of the price book, independent of the Pricebook2 property above.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Pricebook2Id() As String
        Get
            Return Me.pricebook2IdField
        End Get
        Set
            Me.pricebook2IdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Product2() As Product2
        Get
            Return Me.product2Field
        End Get
        Set
            Me.product2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property Product2Id() As String
        Get
            Return Me.product2IdField
        End Get
        Set
            Me.product2IdField = value
        End Set
    End Property

    ''' <summary>
    ''' ProductCode String kept separately from the nested Product2; both may be set to different
    ''' values without any check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property ProductCode() As String
        Get
            Return Me.productCodeField
        End Get
        Set
            Me.productCodeField = value
        End Set
    End Property

    ''' <summary>
    ''' QueryResult written as a single QuoteLineItems element; Nothing becomes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property QuoteLineItems() As QueryResult
        Get
            Return Me.quoteLineItemsField
        End Get
        Set
            Me.quoteLineItemsField = value
        End Set
    End Property

    ''' <summary>
    ''' xs:dateTime value, written only when SystemModstampSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' UnitPrice Double? with its own Specified flag; zero with the flag True is written as 0, not
    ''' omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property UnitPrice() As System.Nullable(Of Double)
        Get
            Return Me.unitPriceField
        End Get
        Set
            Me.unitPriceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UnitPriceSpecified() As Boolean
        Get
            Return Me.unitPriceFieldSpecified
        End Get
        Set
            Me.unitPriceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' UseStandardPrice is a Boolean?, written as true or false only when UseStandardPriceSpecified
    ''' is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>
    Public Property UseStandardPrice() As System.Nullable(Of Boolean)
        Get
            Return Me.useStandardPriceField
        End Get
        Set
            Me.useStandardPriceField = value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with UseStandardPrice by name; like every Specified flag here, XmlIgnore keeps it out
    ''' of the XML itself.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property UseStandardPriceSpecified() As Boolean
        Get
            Return Me.useStandardPriceFieldSpecified
        End Get
        Set
            Me.useStandardPriceFieldSpecified = value
        End Set
    End Property
End Class
