' Maps several record shapes onto XML elements so XmlSerializer can write and read them in SOAP
' messages; every class inherits sObject and keeps one record in private backing fields behind
' plain get/set properties with no checks or conversion. Reference-typed members are marked
' nullable, so Nothing goes out as an element with xsi:nil instead of being dropped. Each
' value-typed member is a Nullable paired with a Boolean flag hidden from XML: the serializer
' writes the element only while the flag is True and sets the flag when it reads the element.
' Setters never touch these flags, so a sender must set both.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization



''' <summary>
''' These attributes bind the class to the XML type name CaseSubjectParticle in the namespace given
''' by XmlTypeAttribute, which every class below shares; changing that namespace changes which
''' elements the serializer expects and emits. SerializableAttribute lets runtime formatters copy
''' the private fields, and DebuggerStepThrough makes the debugger step over these accessors.
''' Because Option Strict is Off at the top, an assignment of the wrong type to any property here
''' may compile and fail only at run time.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseSubjectParticle
    Inherits sObject
    
    ''' <summary>
    ''' Typed as User, while CreatedById holds the identifier as text; the two are stored
    ''' independently, so nothing keeps them in agreement when one is changed without the other.
    ''' </summary>
    Private createdByField As User
    
    ''' <summary>
    ''' Plain string with no format check; Nothing is written as a nil CreatedById element, not
    ''' omitted, because the property's XmlElementAttribute sets IsNullable.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that a nil element read from XML can land as Nothing instead of a default
    ''' DateTime; whether the element is written at all depends on createdDateFieldSpecified, not on
    ''' this value.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    ''' <summary>
    ''' Starts False, so a freshly constructed object sends no CreatedDate element even when the
    ''' date is set; XmlSerializer pairs this flag with CreatedDate through the Specified suffix on
    ''' the property name.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private developerNameField As String
    
    ''' <summary>
    ''' Example: Index = 2 with IndexSpecified False writes nothing; with IndexSpecified True it
    ''' writes an Index element holding 2; with the flag True and Index Nothing it writes a nil
    ''' Index element.
    ''' </summary>
    Private indexField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Set to True by the serializer only when an Index element is present in the input, so after
    ''' reading, False means the element was absent and True with Index Nothing means it arrived as
    ''' nil.
    ''' </summary>
    Private indexFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds three states, True, False or Nothing; Nothing is distinct from False, and code reading
    ''' it should test HasValue before Value, which throws when empty.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    ''' <summary>
    ''' Kept apart from lastModifiedDateField; the class derives neither date from the other, so
    ''' both hold exactly what the XML carried or what a caller assigned.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Follows the same naming as the other value fields, camel-cased property name plus Field,
    ''' which yields the doubled word; renaming it changes what runtime formatters store, though not
    ''' the XML element name, which comes from the property.
    ''' </summary>
    Private textFieldField As String
    
    ''' <summary>
    ''' The stored string is not checked against any list of allowed values; an empty string is
    ''' written as an empty element, while Nothing is written as nil.
    ''' </summary>
    Private typeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            ' Returns whatever the serializer or a caller last stored; no lookup by CreatedById
            ' happens here.
            Return Me.createdByField
        End Get
        Set
            ' Accepts Nothing; with IsNullable set, XmlSerializer then emits a CreatedBy element
            ' marked xsi:nil instead of skipping it.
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
            ' Reading this after deserialization tells whether a CreatedDate element appeared in
            ' the incoming XML at all.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Must be set True by hand before sending a CreatedDate; leaving it False drops the
            ' element even when CreatedDate has a value.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Index() As System.Nullable(Of Integer)
        Get
            ' May return Nothing even while IndexSpecified is True, when the incoming element was
            ' nil.
            Return Me.indexField
        End Get
        Set
            ' Does not change IndexSpecified; a caller who sets a value here and leaves the flag
            ' False sends no Index element.
            Me.indexField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IndexSpecified() As Boolean
        Get
            Return Me.indexFieldSpecified
        End Get
        Set
            ' The XmlIgnoreAttribute on this property keeps the flag itself out of the XML; it
            ' steers output but never appears as an element.
            Me.indexFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Assigning False here still needs IsDeletedSpecified True to be sent; otherwise the
            ' receiver sees no IsDeleted element rather than False.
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
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
    Public Property TextField() As String
        Get
            Return Me.textFieldField
        End Get
        Set
            Me.textFieldField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseStatus
    Inherits sObject
    
    ''' <summary>
    ''' Uses the same backing-field and Specified-flag layout as the class above, adding ApiName,
    ''' IsClosed, IsDefault and SortOrder; no member reads another, so the object can be filled in
    ''' any order.
    ''' </summary>
    Private apiNameField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Set independently of createdDateFieldSpecified; a deserialized object has both set together,
    ''' but an object built in code needs each assigned.
    ''' </summary>
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean: Nothing means no value was given or the element was nil, and
    ''' IsClosedSpecified tells those two cases apart after reading.
    ''' </summary>
    Private isClosedField As System.Nullable(Of Boolean)
    
    Private isClosedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three states like isClosedField; the two Booleans are independent, and True for both is
    ''' stored without complaint.
    ''' </summary>
    Private isDefaultField As System.Nullable(Of Boolean)
    
    Private isDefaultFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    ''' <summary>
    ''' A value such as 5 is written as the text 5; incoming text that is not a valid integer makes
    ''' deserialization throw rather than leaving this Nothing.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' With SortOrder = 5 and this False, the element is omitted; setting it True writes SortOrder
    ''' with 5.
    ''' </summary>
    Private sortOrderFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiName() As String
        Get
            ' The element is named ApiName, taken from the property because no ElementName is
            ' given.
            Return Me.apiNameField
        End Get
        Set
            Me.apiNameField = value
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property IsClosed() As System.Nullable(Of Boolean)
        Get
            Return Me.isClosedField
        End Get
        Set
            ' Leaves IsClosedSpecified as it was; assigning Nothing while that flag stays True
            ' writes a nil IsClosed element.
            Me.isClosedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClosedSpecified() As Boolean
        Get
            ' False after reading means no IsClosed element arrived, not that the value was False.
            Return Me.isClosedFieldSpecified
        End Get
        Set
            Me.isClosedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDefault() As System.Nullable(Of Boolean)
        Get
            Return Me.isDefaultField
        End Get
        Set
            Me.isDefaultField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDefaultSpecified() As Boolean
        Get
            Return Me.isDefaultFieldSpecified
        End Get
        Set
            Me.isDefaultFieldSpecified = value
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            ' HasValue on the result separates an absent or nil order from a real zero.
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set
            ' Setting True while SortOrder is Nothing sends SortOrder as nil, which differs from
            ' omitting it.
            Me.sortOrderFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
            ' Covers SystemModstamp only; each date member has its own flag, so setting one does
            ' not cover the others.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseSolution
    Inherits sObject
    
    ''' <summary>
    ''' Holds a case and a solution both as object references and as string identifiers, in the same
    ''' field layout as the classes above; the brackets around Case let VB use a keyword as a name,
    ''' and the XML element is still called Case.
    ''' </summary>
    Private caseField As [Case]
    
    ''' <summary>
    ''' Stored separately from caseField; filling one does not fill the other.
    ''' </summary>
    Private caseIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private solutionField As Solution
    
    ''' <summary>
    ''' Identifier text kept independent of solutionField, with no check that it matches that object
    ''' when both are set.
    ''' </summary>
    Private solutionIdField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Case]() As [Case]
        Get
            ' Returns the stored Case reference as is; it is not resolved from CaseId.
            Return Me.caseField
        End Get
        Set
            ' Nothing is accepted here and serialized as a nil Case element.
            Me.caseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseId() As String
        Get
            Return Me.caseIdField
        End Get
        Set
            Me.caseIdField = value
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
            ' Only this flag controls the CreatedDate element of a CaseSolution; CaseId and the
            ' other strings have no flag and are always written, as nil when Nothing.
            Me.createdDateFieldSpecified = value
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
    Public Property Solution() As Solution
        Get
            Return Me.solutionField
        End Get
        Set
            Me.solutionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SolutionId() As String
        Get
            Return Me.solutionIdField
        End Get
        Set
            Me.solutionIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
            ' True after deserialization only if a SystemModstamp element appeared in the input.
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseShare
    Inherits sObject
    
    ''' <summary>
    ''' Pairs a case with a user-or-group reference, an access level and a row cause; unlike the
    ''' classes above it keeps no CreatedDate or SystemModstamp, so its only Specified flags belong
    ''' to IsDeleted and LastModifiedDate.
    ''' </summary>
    Private caseField As [Case]
    
    ''' <summary>
    ''' Free text with no list of allowed levels; a misspelled value passes through to the XML
    ''' unchanged.
    ''' </summary>
    Private caseAccessLevelField As String
    
    Private caseIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string like caseAccessLevelField, written as nil when Nothing.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as Name rather than User; only a Name or a type derived from it can be stored here.
    ''' </summary>
    Private userOrGroupField As Name
    
    ''' <summary>
    ''' Kept apart from userOrGroupField; the class never derives one from the other.
    ''' </summary>
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Case]() As [Case]
        Get
            ' Returns the stored reference without any lookup by CaseId.
            Return Me.caseField
        End Get
        Set
            Me.caseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseAccessLevel() As String
        Get
            Return Me.caseAccessLevelField
        End Get
        Set
            Me.caseAccessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseId() As String
        Get
            Return Me.caseIdField
        End Get
        Set
            Me.caseIdField = value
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
            ' The IsDeleted setter does not touch this flag, so sending IsDeleted for this object
            ' requires setting it True here.
            Me.isDeletedFieldSpecified = value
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            ' Returns a value typed as Name, so callers that need another type's members must
            ' cast.
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseHistory
    Inherits sObject
    
    ''' <summary>
    ''' Holds a field name with an old and a new value kept as Object, in the same reference and
    ''' flag layout as above; CreatedBy here is typed as Name, unlike the User-typed CreatedBy in
    ''' CaseSolution.
    ''' </summary>
    Private caseField As [Case]
    
    Private caseIdField As String
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain text naming a member; nothing ties it to the types held in oldValueField or
    ''' newValueField.
    ''' </summary>
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object-typed, so XmlSerializer writes it with an xsi:type naming the runtime type; a value
    ''' of a type the serializer was not told about makes serialization throw.
    ''' </summary>
    Private newValueField As Object
    
    ''' <summary>
    ''' When incoming XML for OldValue carries no xsi:type, the reader cannot pick a type and stores
    ''' XML nodes here instead of a typed value, so callers should test the runtime type before
    ''' casting.
    ''' </summary>
    Private oldValueField As Object
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Case]() As [Case]
        Get
            Return Me.caseField
        End Get
        Set
            Me.caseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseId() As String
        Get
            Return Me.caseIdField
        End Get
        Set
            Me.caseIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
        Get
            ' Returns a Name, not a User as in CaseSolution, so code shared across these classes
            ' cannot treat CreatedBy the same way without a cast.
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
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
    Public Property NewValue() As Object
        Get
            ' The runtime type follows the xsi:type in the XML, so an xsd:string value comes back
            ' as String and an xsd:dateTime value as DateTime.
            Return Me.newValueField
        End Get
        Set
            ' NewValue has no Specified flag; Nothing is sent as a nil element.
            Me.newValueField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            ' Returned as Object; with Option Strict Off, treating it as a specific type compiles
            ' through late binding and fails only at run time when the type differs.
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
Public Class CaseFeed
    Inherits sObject
    
    ''' <summary>
    ''' Holds text and link strings, counters, flags, five QueryResult members and a Case-typed
    ''' parent; it has the most Specified-paired members of the classes here, seven in all, and each
    ''' must be set explicitly before sending.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' A count such as 3 is sent only when CommentCountSpecified is True; the class never
    ''' recomputes it from feedCommentsField, so the two can disagree.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Set by the reader when a CommentCount element is present and left False otherwise.
    ''' </summary>
    Private commentCountFieldSpecified As Boolean
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' QueryResult reference with no Specified flag, so Nothing is sent as a nil element rather
    ''' than skipped.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Kept separately from commentCountField; filling one does not update the other.
    ''' </summary>
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' InsertedBy and CreatedBy are independent Name references; neither is filled from the other.
    ''' </summary>
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored apart from bodyField; the class does not inspect Body to decide it.
    ''' </summary>
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like commentCountField, a stored count with no link to feedLikesField; 0 with the flag True
    ''' is written as 0, which differs from omitting the element.
    ''' </summary>
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    ''' <summary>
    ''' Typed as Case, so the parent reference can hold only a Case; parentIdField keeps its
    ''' identifier separately.
    ''' </summary>
    Private parentField As [Case]
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    Private typeField As String
    
    Private visibilityField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            ' Returns the stored text unchanged; nothing here parses it, and XmlSerializer applies
            ' XML escaping only when writing.
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set
            ' Independent of LikeCountSpecified and the other flags, so each counter is included
            ' or omitted on its own.
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
    Public Property FeedAttachments() As QueryResult
        Get
            ' May be Nothing when the response carried a nil FeedAttachments element.
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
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
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            ' Nothing when the element was absent or nil; LikeCountSpecified tells these apart.
            Return Me.likeCountField
        End Get
        Set
            Me.likeCountField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As [Case]
        Get
            ' Returns the Case object as stored; it is not resolved from ParentId.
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
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            ' Stored as given with no value list checked; Nothing goes out as a nil Visibility
            ' element.
            Me.visibilityField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CaseContactRole
    Inherits sObject
    
    ''' <summary>
    ''' Links a Case and a Contact with a role string, holding both references and identifier
    ''' strings; the members are named Cases and CasesId, so the XML elements here are Cases and
    ''' CasesId, not Case and CaseId as in the classes above.
    ''' </summary>
    Private casesField As [Case]
    
    ''' <summary>
    ''' Stored separately from casesField; nothing keeps it matching that object's identifier.
    ''' </summary>
    Private casesIdField As String
    
    ''' <summary>
    ''' Typed as Contact; contactIdField holds the identifier separately.
    ''' </summary>
    Private contactField As Contact
    
    Private contactIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of System.DateTime)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private roleField As String
    
    Private systemModstampField As System.Nullable(Of System.DateTime)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Cases() As [Case]
        Get
            ' The element is named Cases, following the property name.
            Return Me.casesField
        End Get
        Set
            Me.casesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CasesId() As String
        Get
            Return Me.casesIdField
        End Get
        Set
            Me.casesIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contact() As Contact
        Get
            ' Returns the stored Contact without any lookup by ContactId.
            Return Me.contactField
        End Get
        Set
            Me.contactField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactId() As String
        Get
            Return Me.contactIdField
        End Get
        Set
            Me.contactIdField = value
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
    Public Property CreatedDate() As System.Nullable(Of System.DateTime)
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
            ' Must be set True along with IsDeleted for that element to be sent.
            Me.isDeletedFieldSpecified = value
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
    Public Property LastModifiedDate() As System.Nullable(Of System.DateTime)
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
    Public Property Role() As String
        Get
            ' Free text with no check against a list of allowed roles.
            Return Me.roleField
        End Get
        Set
            Me.roleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of System.DateTime)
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
            ' After reading, True means a SystemModstamp element was in the input.
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' When building an object to send, set this with SystemModstamp; the order of the two
            ' assignments does not matter because neither setter reads the other.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class
