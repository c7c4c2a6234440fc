' Defines three XML-serializable record classes, each deriving from sObject, that carry field
' values to and from a SOAP service in the namespace named on each class. Every class follows one
' pattern: a private backing field per element, a public property that exposes it as an XML
' element, and, for each nullable value-type element, a Boolean companion ending in Specified that
' XmlSerializer reads to decide whether that element is written at all. The properties only store
' values. They neither validate input nor keep related members in step, so callers must set a
' value and its Specified flag together before sending a record. Option Strict Off applies to the
' whole file and permits implicit narrowing conversions and late binding in it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The XmlType namespace is applied whenever this type is written or read, so changing it makes
''' XmlSerializer emit and expect elements in a different namespace. Serializable permits runtime
''' serialization, DebuggerStepThrough makes the debugger step over these accessors, and
''' DesignerCategory code makes Visual Studio open the file as code. Because the class inherits
''' sObject, public members declared there are serialized along with these.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WebLink
    Inherits sObject
    
    ''' <summary>
    ''' Holds the related User object. It is stored separately from createdByIdField, so setting one
    ''' never updates the other and the two can disagree.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nothing means no value is held. Whether the element is written depends on
    ''' createdDateFieldSpecified, not on whether this field is Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts False like every Boolean field, so a new WebLink leaves out CreatedDate until this
    ''' flag is set True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private displayTypeField As String
    
    Private encodingKeyField As String
    
    Private hasMenubarField As System.Nullable(Of Boolean)
    
    Private hasMenubarFieldSpecified As Boolean
    
    Private hasScrollbarsField As System.Nullable(Of Boolean)
    
    Private hasScrollbarsFieldSpecified As Boolean
    
    Private hasToolbarField As System.Nullable(Of Boolean)
    
    Private hasToolbarFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable so that an absent height can be told apart from zero. A height of 0 is a real value
    ''' and is written when its flag is True.
    ''' </summary>
    Private heightField As System.Nullable(Of Integer)
    
    Private heightFieldSpecified As Boolean
    
    Private isProtectedField As System.Nullable(Of Boolean)
    
    Private isProtectedFieldSpecified As Boolean
    
    Private isResizableField As System.Nullable(Of Boolean)
    
    Private isResizableFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private linkTypeField As String
    
    ''' <summary>
    ''' Holds a nested QueryResult rather than a scalar. As a reference type it has no Specified
    ''' companion.
    ''' </summary>
    Private localizationField As QueryResult
    
    Private masterLabelField As String
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    Private openTypeField As String
    
    Private pageOrSobjectTypeField As String
    
    Private positionField As String
    
    Private requireRowSelectionField As System.Nullable(Of Boolean)
    
    Private requireRowSelectionFieldSpecified As Boolean
    
    Private scontrolIdField As String
    
    Private showsLocationField As System.Nullable(Of Boolean)
    
    Private showsLocationFieldSpecified As Boolean
    
    Private showsStatusField As System.Nullable(Of Boolean)
    
    Private showsStatusFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private urlField As String
    
    Private widthField As System.Nullable(Of Integer)
    
    Private widthFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsNullable true means a Nothing value is still written, as an element marked xsi:nil,
    ''' instead of being left out. The getter returns the stored User reference itself, so changes
    ''' made through it affect this record.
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
    
    ''' <summary>
    ''' String elements have no Specified partner, so they are written on every serialization: a
    ''' value as text, and Nothing as a nil element.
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
    ''' Setting this property does not touch CreatedDateSpecified. A date assigned while the flag is
    ''' False is held in memory but is not sent.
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
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer links it to CreatedDate by the
    ''' pattern property name plus Specified, so renaming either side breaks that link. When a
    ''' response is read, the serializer sets this True if a CreatedDate element was present.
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
    ''' The element name comes from the property name, so renaming this property changes the element
    ''' that is written and looked for. An empty string is written as an empty element, while
    ''' Nothing is written as a nil element.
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
    Public Property DisplayType() As String
        Get
            Return Me.displayTypeField
        End Get
        Set
            Me.displayTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EncodingKey() As String
        Get
            Return Me.encodingKeyField
        End Get
        Set
            Me.encodingKeyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable(Of Boolean) gives three states: True, False or no value. False reaches the XML only
    ''' when HasMenubarSpecified is True; otherwise no element is written at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasMenubar() As System.Nullable(Of Boolean)
        Get
            Return Me.hasMenubarField
        End Get
        Set
            Me.hasMenubarField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After deserialization, False here means no HasMenubar element arrived. That is different
    ''' from HasMenubar holding False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasMenubarSpecified() As Boolean
        Get
            Return Me.hasMenubarFieldSpecified
        End Get
        Set
            Me.hasMenubarFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same value-and-flag pairing as HasMenubar. Assigning True here without setting
    ''' HasScrollbarsSpecified sends nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasScrollbars() As System.Nullable(Of Boolean)
        Get
            Return Me.hasScrollbarsField
        End Get
        Set
            Me.hasScrollbarsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True by a caller that wants HasScrollbars sent, including when the value is
    ''' Nothing, in which case a nil element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasScrollbarsSpecified() As Boolean
        Get
            Return Me.hasScrollbarsFieldSpecified
        End Get
        Set
            Me.hasScrollbarsFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Its value and HasToolbarSpecified are independent fields, so copying one record into another
    ''' must copy both or the toolbar setting is dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasToolbar() As System.Nullable(Of Boolean)
        Get
            Return Me.hasToolbarField
        End Get
        Set
            Me.hasToolbarField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasToolbarSpecified() As Boolean
        Get
            Return Me.hasToolbarFieldSpecified
        End Get
        Set
            Me.hasToolbarFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: with Height = 600 and HeightSpecified False, no Height element is written. With
    ''' HeightSpecified True, 600 is written. With HeightSpecified True and Height Nothing, a nil
    ''' Height element is written. There is no range check, so negative numbers pass through
    ''' unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Height() As System.Nullable(Of Integer)
        Get
            Return Me.heightField
        End Get
        Set
            Me.heightField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Copying Height between records needs this flag copied as well, or the value is silently
    ''' dropped on the next send.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HeightSpecified() As Boolean
        Get
            Return Me.heightFieldSpecified
        End Get
        Set
            Me.heightFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another three-state Boolean. A reader must check IsProtectedSpecified before treating
    ''' Nothing or False as meaningful.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsProtected() As System.Nullable(Of Boolean)
        Get
            Return Me.isProtectedField
        End Get
        Set
            Me.isProtectedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False, so IsProtected stays out of outgoing XML until a caller opts in here.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsProtectedSpecified() As Boolean
        Get
            Return Me.isProtectedFieldSpecified
        End Get
        Set
            Me.isProtectedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and returned unchanged. Only IsResizableSpecified decides whether the value appears
    ''' in XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsResizable() As System.Nullable(Of Boolean)
        Get
            Return Me.isResizableField
        End Get
        Set
            Me.isResizableField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set by XmlSerializer on reading when an IsResizable element is present, and by callers
    ''' before writing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsResizableSpecified() As Boolean
        Get
            Return Me.isResizableFieldSpecified
        End Get
        Set
            Me.isResizableFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Paired with LastModifiedById only by name. Each is set and serialized separately, so a
    ''' record can carry an id whose User object is Nothing, or the reverse.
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
    ''' As with CreatedDate, the value reaches the XML only through LastModifiedDateSpecified.
    ''' XmlSerializer writes Date values in XML Schema dateTime form.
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
    
    ''' <summary>
    ''' Left False on outgoing records, this keeps LastModifiedDate out of the request even when a
    ''' date is held.
    ''' </summary>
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
    Public Property LinkType() As String
        Get
            Return Me.linkTypeField
        End Get
        Set
            Me.linkTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter hands back the stored QueryResult instance. Assigning a new one replaces the
    ''' reference, while mutating the returned object changes the one held here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Localization() As QueryResult
        Get
            Return Me.localizationField
        End Get
        Set
            Me.localizationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain String element with no Specified flag. A Nothing value is sent as an explicit nil
    ''' element, not omitted.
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
    ''' Accepts any string, because no check limits it to particular values before it is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpenType() As String
        Get
            Return Me.openTypeField
        End Get
        Set
            Me.openTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PageOrSobjectType() As String
        Get
            Return Me.pageOrSobjectTypeField
        End Get
        Set
            Me.pageOrSobjectTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Position() As String
        Get
            Return Me.positionField
        End Get
        Set
            Me.positionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state like the other Booleans here. Only RequireRowSelectionSpecified decides whether
    ''' it is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequireRowSelection() As System.Nullable(Of Boolean)
        Get
            Return Me.requireRowSelectionField
        End Get
        Set
            Me.requireRowSelectionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Default False, so the element is omitted from new records until this is set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RequireRowSelectionSpecified() As Boolean
        Get
            Return Me.requireRowSelectionFieldSpecified
        End Get
        Set
            Me.requireRowSelectionFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ScontrolId() As String
        Get
            Return Me.scontrolIdField
        End Get
        Set
            Me.scontrolIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both its value and ShowsLocationSpecified must be set for a False setting to be sent rather
    ''' than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShowsLocation() As System.Nullable(Of Boolean)
        Get
            Return Me.showsLocationField
        End Get
        Set
            Me.showsLocationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShowsLocationSpecified() As Boolean
        Get
            Return Me.showsLocationFieldSpecified
        End Get
        Set
            Me.showsLocationFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of ShowsLocation. Each display flag has its own Specified companion and is
    ''' written or omitted on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShowsStatus() As System.Nullable(Of Boolean)
        Get
            Return Me.showsStatusField
        End Get
        Set
            Me.showsStatusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Left False after reading a response with no ShowsStatus element, which tells a reader that
    ''' ShowsStatus holds no received value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShowsStatusSpecified() As Boolean
        Get
            Return Me.showsStatusFieldSpecified
        End Get
        Set
            Me.showsStatusFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The same Nullable Date and flag arrangement as CreatedDate and LastModifiedDate, with the
    ''' same rule that the flag governs output.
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
    
    ''' <summary>
    ''' Callers sending a record normally leave this False so that no SystemModstamp element is
    ''' included.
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
    ''' Stored and written exactly as given. No format check happens here, so malformed text is sent
    ''' unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Width and Height are independent. Setting one of their Specified flags does not cause the
    ''' other dimension to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Width() As System.Nullable(Of Integer)
        Get
            Return Me.widthField
        End Get
        Set
            Me.widthField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last Specified flag in WebLink. As with the others, XmlIgnore keeps it out of the XML,
    ''' and only its effect on Width is visible there.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property WidthSpecified() As Boolean
        Get
            Return Me.widthFieldSpecified
        End Get
        Set
            Me.widthFieldSpecified = value
        End Set
    End Property
End Class

''' <summary>
''' Uses the same attributes and base class as WebLink. Only CreatedDate, IsDeleted,
''' LastModifiedDate and SystemModstamp have Specified companions here. Every other element is a
''' String or an object reference and is written on each serialization, as a nil element when
''' Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WaveCompatibilityCheckItem
    Inherits sObject
    
    ''' <summary>
    ''' Held separately from createdByIdField. Neither setter fills in the other.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nothing until assigned or read. Its output is governed by createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Both this value and its flag start at their defaults, Nothing and False, so a new instance
    ''' sends no IsDeleted element.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Holds the payload as one String. Nothing in this class parses or checks its contents.
    ''' </summary>
    Private payloadField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private taskNameField As String
    
    Private taskResultField As String
    
    Private templateApiNameField As String
    
    Private templateVersionField As String
    
    ''' <summary>
    ''' A reference to a UserRecordAccess object, stored as assigned with no copy made by the
    ''' setter.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' IsNullable true makes a Nothing User appear as a nil CreatedBy element rather than disappear
    ''' from the output.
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
    ''' Example: CreatedDateSpecified False means no element is written whatever date is held. True
    ''' with Nothing writes a nil element.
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
    ''' Filled by XmlSerializer on reading. A False value after deserialization means CreatedDate
    ''' was absent from the response.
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
    
    ''' <summary>
    ''' False is a real value distinct from Nothing. It is sent only when IsDeletedSpecified is
    ''' True.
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
    ''' Must be set True to send IsDeleted. Setting IsDeleted alone leaves this False and omits the
    ''' element.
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
    ''' Independent of LastModifiedById. Assigning a User here does not fill in its id.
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
    ''' Obeys LastModifiedDateSpecified in the same way as the other Nullable dates in this class.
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
    
    ''' <summary>
    ''' Defaults to False on new instances. Reading a response sets it True only if the element was
    ''' present.
    ''' </summary>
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as escaped text by XmlSerializer, so markup inside the string does not become child
    ''' elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Payload() As String
        Get
            Return Me.payloadField
        End Get
        Set
            Me.payloadField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last of the Nullable dates in this class, also governed by its Specified companion.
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
    
    ''' <summary>
    ''' Left False, it keeps SystemModstamp out of outgoing XML even when a value is held.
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
    ''' Free text with no check against any list of task names.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TaskName() As String
        Get
            Return Me.taskNameField
        End Get
        Set
            Me.taskNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as a String, so any result text is stored and sent unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TaskResult() As String
        Get
            Return Me.taskResultField
        End Get
        Set
            Me.taskResultField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateApiName() As String
        Get
            Return Me.templateApiNameField
        End Get
        Set
            Me.templateApiNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed as String, so no numeric parsing happens. A value such as 1.10 stays exactly as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVersion() As String
        Get
            Return Me.templateVersionField
        End Get
        Set
            Me.templateVersionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter returns the stored reference. A Nothing value serializes as a nil
    ''' UserRecordAccess element.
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

''' <summary>
''' The largest of the three classes. Besides scalar elements it has many QueryResult members for
''' related record sets, each left Nothing until assigned or filled by deserialization. Its numeric
''' elements are Double with Specified flags, and together with the dates and IsDeleted they are the
''' only members that can be omitted from output.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WIM_Numbers__c
    Inherits sObject
    
    ''' <summary>
    ''' Like the other QueryResult fields in this class, this holds a nested result object rather
    ''' than a scalar, and has no Specified flag.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' A plain String with no validation. Nothing is written as a nil element.
    ''' </summary>
    Private company__cField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private country__cField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Double, so fractional values are stored as given. No range is enforced here.
    ''' </summary>
    Private mONTH__cField As System.Nullable(Of Double)
    
    Private mONTH__cFieldSpecified As Boolean
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Nullable Double paired with order_EUR__cFieldSpecified. Zero is a real value and is sent
    ''' when the flag is True.
    ''' </summary>
    Private order_EUR__cField As System.Nullable(Of Double)
    
    Private order_EUR__cFieldSpecified As Boolean
    
    Private order_Piece__cField As System.Nullable(Of Double)
    
    Private order_Piece__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed Name and stored separately from ownerIdField, so the two are not kept in step.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private product_Unit__cField As String
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private sales_Rep_Number__cField As String
    
    Private sales_Rep__cField As String
    
    ''' <summary>
    ''' The object form of the Sales_Rep__c relation, while sales_Rep__cField holds a String. The
    ''' two are independent and must be kept consistent by callers.
    ''' </summary>
    Private sales_Rep__rField As Sales_Rep__c
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    Private userRecordAccessField As UserRecordAccess
    
    Private value_Type__cField As String
    
    ''' <summary>
    ''' Same arrangement as mONTH__cField: a Double value plus a Specified flag that governs output.
    ''' </summary>
    Private yEAR__cField As System.Nullable(Of Double)
    
    Private yEAR__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Its property name begins with a lowercase letter. Because the element name comes from the
    ''' property name, the element is written with exactly that spelling.
    ''' </summary>
    Private extern_Id__cField As String
    
    ''' <summary>
    ''' A Nothing value here is written as a nil element. An assigned QueryResult is serialized as
    ''' nested XML.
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
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No check is made on content. The element is written on every serialization.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Company__c() As String
        Get
            Return Me.company__cField
        End Get
        Set
            Me.company__cField = value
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
    ''' Setting the date does not set CreatedDateSpecified, so the value is only held in memory
    ''' until the flag is True.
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
    ''' XmlSerializer pairs this with CreatedDate by name and sets it True when reading a
    ''' CreatedDate element.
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
    
    ''' <summary>
    ''' Holds whatever QueryResult was read or assigned. The setter does not merge it with an
    ''' earlier value; it replaces it.
    ''' </summary>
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
    ''' Three states: True, False or no value. Output depends on IsDeletedSpecified.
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
    ''' Defaults to False, so IsDeleted is left out of new records until this is set.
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
    ''' A Nullable Date governed by LastReferencedDateSpecified like the other dates.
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
    
    ''' <summary>
    ''' Left False after reading a response with no LastReferencedDate element.
    ''' </summary>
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
    ''' Independent of LastReferencedDate. Each date has its own value and flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True for LastViewedDate to be written, even when the date is Nothing.
    ''' </summary>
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
    ''' Example: with MONTH__c = 3 and MONTH__cSpecified True, 3 is written. With the flag False,
    ''' nothing is written. A value of 2.5 would also be written, since no whole-number check
    ''' exists.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MONTH__c() As System.Nullable(Of Double)
        Get
            Return Me.mONTH__cField
        End Get
        Set
            Me.mONTH__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Copy this together with MONTH__c when duplicating records, or the month is dropped on send.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MONTH__cSpecified() As Boolean
        Get
            Return Me.mONTH__cFieldSpecified
        End Get
        Set
            Me.mONTH__cFieldSpecified = value
        End Set
    End Property
    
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
    ''' Double allows fractional amounts. The value is sent only when Order_EUR__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Order_EUR__c() As System.Nullable(Of Double)
        Get
            Return Me.order_EUR__cField
        End Get
        Set
            Me.order_EUR__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False. Reading a response sets it True when an Order_EUR__c element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Order_EUR__cSpecified() As Boolean
        Get
            Return Me.order_EUR__cFieldSpecified
        End Get
        Set
            Me.order_EUR__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A separate Double from Order_EUR__c, with its own flag, so either can be sent without the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Order_Piece__c() As System.Nullable(Of Double)
        Get
            Return Me.order_Piece__cField
        End Get
        Set
            Me.order_Piece__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Governs only Order_Piece__c and has no effect on Order_EUR__c.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Order_Piece__cSpecified() As Boolean
        Get
            Return Me.order_Piece__cFieldSpecified
        End Get
        Set
            Me.order_Piece__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The getter returns the stored Name reference. Setting it does not change OwnerId.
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
    ''' A String id stored on its own. Nothing links it to the Owner object.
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
    Public Property Product_Unit__c() As String
        Get
            Return Me.product_Unit__cField
        End Get
        Set
            Me.product_Unit__cField = value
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
    ''' Stored alongside Sales_Rep__c and Sales_Rep__r with no check that the three agree.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Number__c() As String
        Get
            Return Me.sales_Rep_Number__cField
        End Get
        Set
            Me.sales_Rep_Number__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String value of the relation. Assigning it does not load or clear Sales_Rep__r.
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
    
    ''' <summary>
    ''' Typed Sales_Rep__c and separate from the String property of the same name, so both must be
    ''' set when both are needed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep__r() As Sales_Rep__c
        Get
            Return Me.sales_Rep__rField
        End Get
        Set
            Me.sales_Rep__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Obeys SystemModstampSpecified like the other dates in this class.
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
    
    ''' <summary>
    ''' Left False on outgoing records so that SystemModstamp is omitted.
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
    Public Property Value_Type__c() As String
        Get
            Return Me.value_Type__cField
        End Get
        Set
            Me.value_Type__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Double like MONTH__c. A value such as 2024.0 is written without a decimal part because of
    ''' XmlSerializer's number formatting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property YEAR__c() As System.Nullable(Of Double)
        Get
            Return Me.yEAR__cField
        End Get
        Set
            Me.yEAR__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last Specified flag in this class. It defaults to False and governs only YEAR__c.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property YEAR__cSpecified() As Boolean
        Get
            Return Me.yEAR__cFieldSpecified
        End Get
        Set
            Me.yEAR__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name follows this property's spelling exactly. A Nothing value is written as a
    ''' nil element.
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
End Class
