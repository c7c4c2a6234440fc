' Defines five record classes that the .NET XmlSerializer reads from and writes to XML elements in
' the namespace set by each class's XmlType attribute. Each class inherits sObject and is a set of
' private fields behind pass-through properties, with no validation, defaults or syncing between
' fields. Data comes in when a SOAP response is deserialized into these properties, and goes out
' when a caller fills them and the serializer writes them into a request. Each Nullable Boolean or
' Date property has a Boolean ...Specified companion that decides whether its element is written
' at all, so callers must set both. String, object and array properties have no such flag; when
' they are Nothing, they are written as nil elements.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

 
'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class RelationshipDomain
    Inherits sObject
    
    ''' <summary>
    ''' Holds one relationship record, with the child and parent entity definitions, the field that
    ''' links them and three delete-behaviour flags. Each linked record appears twice: as an object
    ''' (this field) and as an id string (the next field). Assigning one does not touch the other,
    ''' so a caller that changes ChildSobject must also set ChildSobjectId if the id is meant to
    ''' match.
    ''' </summary>
    Private childSobjectField As EntityDefinition
    
    ''' <summary>
    ''' Stored exactly as given, without format or length checks. Because of IsNullable:=true on its
    ''' property, Nothing is serialized as an element carrying xsi:nil="true" rather than being left
    ''' out.
    ''' </summary>
    Private childSobjectIdField As String
    
    Private durableIdField As String
    
    ''' <summary>
    ''' Object form of the linking field, paired with fieldIdField below. As with the other object
    ''' and id pairs in this class, the two are kept independently.
    ''' </summary>
    Private fieldField As FieldDefinition
    
    Private fieldIdField As String
    
    ''' <summary>
    ''' A Nullable value has three states: True, False and Nothing. Whether any of them reaches the
    ''' XML depends on isCascadeDeleteFieldSpecified, not on this field.
    ''' </summary>
    Private isCascadeDeleteField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' XmlSerializer writes IsCascadeDelete only while this flag is True, and it sets the flag to
    ''' True when it reads the element. It starts as False, so a freshly built object sends no
    ''' cascade-delete element until the caller sets the flag.
    ''' </summary>
    Private isCascadeDeleteFieldSpecified As Boolean
    
    ''' <summary>
    ''' Follows the same three-state pattern as isCascadeDeleteField, with its own Specified flag on
    ''' the next line.
    ''' </summary>
    Private isDeprecatedAndHiddenField As System.Nullable(Of Boolean)
    
    Private isDeprecatedAndHiddenFieldSpecified As Boolean
    
    ''' <summary>
    ''' Follows the same three-state pattern, with its own Specified flag on the next line. No code
    ''' here checks this value against isCascadeDeleteField; both may be True at once.
    ''' </summary>
    Private isRestrictedDeleteField As System.Nullable(Of Boolean)
    
    Private isRestrictedDeleteFieldSpecified As Boolean
    
    ''' <summary>
    ''' Backing array for JunctionIdListNames. Nothing and an empty array serialize differently (see
    ''' that property), so the two should not be treated as interchangeable.
    ''' </summary>
    Private junctionIdListNamesField() As String
    
    ''' <summary>
    ''' Parent-side counterpart of childSobjectField, paired with parentSobjectIdField. The two are
    ''' kept independently in the same way.
    ''' </summary>
    Private parentSobjectField As EntityDefinition
    
    Private parentSobjectIdField As String
    
    ''' <summary>
    ''' Object form of the relationship info, paired with relationshipInfoIdField. Neither field is
    ''' derived from the other.
    ''' </summary>
    Private relationshipInfoField As RelationshipInfo
    
    Private relationshipInfoIdField As String
    
    Private relationshipNameField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChildSobject() As EntityDefinition
        Get
            Return Me.childSobjectField
        End Get
        Set
            Me.childSobjectField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChildSobjectId() As String
        Get
            Return Me.childSobjectIdField
        End Get
        Set
            Me.childSobjectIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DurableId() As String
        Get
            Return Me.durableIdField
        End Get
        Set
            Me.durableIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As FieldDefinition
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldId() As String
        Get
            Return Me.fieldIdField
        End Get
        Set
            Me.fieldIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCascadeDelete() As System.Nullable(Of Boolean)
        Get
            Return Me.isCascadeDeleteField
        End Get
        Set
            ' Setting a value here does not set IsCascadeDeleteSpecified. For example,
            ' IsCascadeDelete = True with the flag still False writes no element; with the flag
            ' True it writes <IsCascadeDelete>true</IsCascadeDelete>; Nothing with the flag True
            ' writes a nil element.
            Me.isCascadeDeleteField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCascadeDeleteSpecified() As Boolean
        Get
            ' Marked XmlIgnore, so this flag never becomes an element of its own. XmlSerializer
            ' recognises it only by its name, the serialized property's name followed by
            ' Specified, so renaming either property breaks the pairing.
            Return Me.isCascadeDeleteFieldSpecified
        End Get
        Set
            Me.isCascadeDeleteFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeprecatedAndHidden() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeprecatedAndHiddenField
        End Get
        Set
            Me.isDeprecatedAndHiddenField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDeprecatedAndHiddenSpecified() As Boolean
        Get
            Return Me.isDeprecatedAndHiddenFieldSpecified
        End Get
        Set
            ' Writing False here suppresses IsDeprecatedAndHidden on output, even if a value is
            ' present.
            Me.isDeprecatedAndHiddenFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRestrictedDelete() As System.Nullable(Of Boolean)
        Get
            Return Me.isRestrictedDeleteField
        End Get
        Set
            Me.isRestrictedDeleteField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRestrictedDeleteSpecified() As Boolean
        Get
            Return Me.isRestrictedDeleteFieldSpecified
        End Get
        Set
            ' Must be True for IsRestrictedDelete to be sent. After deserialization, it tells
            ' whether the element was present in the message.
            Me.isRestrictedDeleteFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
     System.Xml.Serialization.XmlArrayItemAttribute("names", [Namespace]:="urn:enterprise.soap.sforce.com", IsNullable:=false)>  _
    Public Property JunctionIdListNames() As String()
        Get
            ' Serialized as a wrapper element named JunctionIdListNames in the class namespace.
            ' Each string becomes a child element "names" in the separate namespace
            ' urn:enterprise.soap.sforce.com. For example, {"A","B"} gives two names children, an
            ' empty array gives a wrapper with no children, and Nothing gives a nil wrapper.
            Return Me.junctionIdListNamesField
        End Get
        Set
            ' Stores the caller's array reference directly rather than a copy. Later changes the
            ' caller makes to that array therefore appear in the next serialization.
            Me.junctionIdListNamesField = Value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentSobject() As EntityDefinition
        Get
            Return Me.parentSobjectField
        End Get
        Set
            Me.parentSobjectField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentSobjectId() As String
        Get
            Return Me.parentSobjectIdField
        End Get
        Set
            Me.parentSobjectIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipInfo() As RelationshipInfo
        Get
            Return Me.relationshipInfoField
        End Get
        Set
            ' The object form is stored as given. RelationshipInfoId is not updated from it.
            Me.relationshipInfoField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipInfoId() As String
        Get
            Return Me.relationshipInfoIdField
        End Get
        Set
            Me.relationshipInfoIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelationshipName() As String
        Get
            Return Me.relationshipNameField
        End Get
        Set
            Me.relationshipNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class RecordTypeLocalization
    Inherits sObject
    
    ''' <summary>
    ''' Holds one localized value attached to a record type, with audit fields (creator, last
    ''' modifier and three timestamps) and a language. Creator and modifier each appear as a User
    ''' object and as an id string, and the two are kept independently.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that a missing timestamp can be told apart from a real one. Whether it is sent
    ''' is still controlled by createdDateFieldSpecified.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' False by default. It turns True when XmlSerializer reads a CreatedDate element, and the
    ''' caller must set it before the date goes out in a request.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Same Specified rule as createdDateFieldSpecified, applied to lastModifiedDateField.
    ''' </summary>
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private namespacePrefixField As String
    
    ''' <summary>
    ''' The owning record type as an object, paired with parentIdField. Setting Parent leaves
    ''' ParentId unchanged.
    ''' </summary>
    Private parentField As RecordType
    
    Private parentIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Controls whether SystemModstamp is written. It follows the same rules as the other Specified
    ''' flags in this class.
    ''' </summary>
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' The localized text itself. It is held as a plain string with no length or language checks;
    ''' languageField is stored separately and not compared with it.
    ''' </summary>
    Private valueField As String
    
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
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            ' Stored unchanged. Nothing here checks the language string against a list of known
            ' codes.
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
    Public Property Parent() As RecordType
        Get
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
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' Inside this setter, value names the setter's implicit parameter, not the Value
            ' property. The line therefore stores the incoming string instead of calling the
            ' property again.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class RecentlyViewed
    Inherits sObject
    
    ''' <summary>
    ''' Holds one recently viewed record, with name, contact, type and view-date details, plus
    ''' profile, record type and user role, each as an object and an id. No method links the name
    ''' fields together. Name, NameOrAlias, FirstName and LastName are set separately, so one can
    ''' change without the others.
    ''' </summary>
    Private aliasField As String
    
    Private emailField As String
    
    Private firstNameField As String
    
    ''' <summary>
    ''' Three-state active flag, sent only when isActiveFieldSpecified is True.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastNameField As String
    
    ''' <summary>
    ''' This date and lastViewedDateField each have their own Specified flag. One can be sent while
    ''' the other is omitted.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Not computed from firstNameField and lastNameField. Callers must set it on its own.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Also a separate stored value. Nothing here fills it from nameField or aliasField.
    ''' </summary>
    Private nameOrAliasField As String
    
    Private networkIdField As String
    
    Private phoneField As String
    
    ''' <summary>
    ''' Profile object, paired with profileIdField below. As with recordTypeField and userRoleField,
    ''' the object and its id are kept independently.
    ''' </summary>
    Private profileField As Profile
    
    Private profileIdField As String
    
    Private recordTypeField As RecordType
    
    Private recordTypeIdField As String
    
    Private titleField As String
    
    Private typeField As String
    
    Private userRoleField As UserRole
    
    Private userRoleIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Alias]() As String
        Get
            ' Brackets let the reserved word Alias serve as a property name. The XML element name
            ' is still Alias, because XmlElement without a name takes the property's name.
            Return Me.aliasField
        End Get
        Set
            Me.aliasField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FirstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            ' Must be set to True alongside IsActive, or the active flag is left out of the
            ' message.
            Me.isActiveFieldSpecified = value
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
    Public Property LastName() As String
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            ' Set to True by XmlSerializer when LastViewedDate is present in the message. It stays
            ' False when the element was absent.
            Me.lastViewedDateFieldSpecified = value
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
    Public Property NameOrAlias() As String
        Get
            Return Me.nameOrAliasField
        End Get
        Set
            Me.nameOrAliasField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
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
    Public Property Profile() As Profile
        Get
            Return Me.profileField
        End Get
        Set
            Me.profileField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProfileId() As String
        Get
            Return Me.profileIdField
        End Get
        Set
            Me.profileIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordType() As RecordType
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordTypeId() As String
        Get
            Return Me.recordTypeIdField
        End Get
        Set
            Me.recordTypeIdField = value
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
    Public Property [Type]() As String
        Get
            ' Brackets let the reserved word Type serve as a property name. The element written is
            ' named Type.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRole() As UserRole
        Get
            Return Me.userRoleField
        End Get
        Set
            Me.userRoleField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRoleId() As String
        Get
            Return Me.userRoleIdField
        End Get
        Set
            ' Stored as given. Nothing here checks that it matches UserRole.
            Me.userRoleIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class QuoteTemplateRichTextData
    Inherits sObject
    
    ''' <summary>
    ''' Holds one rich-text data record, with a name, currency code, deletion flag, audit fields and
    ''' the current user's access details. Its four Nullable members (CreatedDate, IsDeleted,
    ''' LastModifiedDate, SystemModstamp) each need their Specified flag set before they are sent.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Plain string with no checks on the currency code's format.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Holds the rich-text content as one string. It is not parsed or checked here.
    ''' </summary>
    Private dataField As String
    
    ''' <summary>
    ''' Nullable flag, sent only when isDeletedFieldSpecified is True. When it is read, Nothing with
    ''' the flag True means the element arrived as nil.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object reference only. Unlike the User fields, it has no companion id string in this class.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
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
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Data() As String
        Get
            ' Markup in this string is escaped when serialized and unescaped when read back.
            ' For example, "<b>Hi</b>" is written as &lt;b&gt;Hi&lt;/b&gt; and returns as
            ' "<b>Hi</b>".
            Return Me.dataField
        End Get
        Set
            ' Stores the text as passed in. Nothing is escaped or trimmed at assignment time; a
            ' Nothing value is serialized as a nil Data element.
            Me.dataField = value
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
            ' Controls whether IsDeleted is written. Leaving it False sends no element, even when
            ' IsDeleted holds True.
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
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Must be True for SystemModstamp to be sent. After a read, it shows whether the
            ' message carried the element.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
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

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class QuoteShare
    Inherits sObject
    
    ''' <summary>
    ''' Holds one sharing row for a Quote, with an access level, a reason (row cause), the user or
    ''' group it applies to and audit fields. Access level and row cause are free strings, and no
    ''' code checks them against a fixed list of values.
    ''' </summary>
    Private accessLevelField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The shared Quote as an object, paired with parentIdField. Setting Parent leaves ParentId
    ''' unchanged.
    ''' </summary>
    Private parentField As Quote
    
    Private parentIdField As String
    
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as Name and paired with userOrGroupIdField. The object and the id are stored
    ''' independently.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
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
            ' Must be set to True together with IsDeleted, or the flag is left out of the request.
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
            ' Set by XmlSerializer when LastModifiedDate is read. A caller building a request must
            ' set it to send the date.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Quote
        Get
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
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            ' Stored without checks. Any string, including Nothing, is accepted; Nothing is
            ' serialized as a nil element.
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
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
            ' Stored as given. UserOrGroup is not updated to match.
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class
