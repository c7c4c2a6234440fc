' Define four record classes, NavigationMenuItemLocalization, NavigationMenuItem,
' NavigationLinkSet and Meeting_Report__Tag, that XmlSerializer converts to and from XML elements
' in the urn:sobject.enterprise.soap.sforce.com namespace for a SOAP web service. Each class
' derives from sObject and keeps each value in a private field behind a plain get/set property
' that has no validation and no link to any other property. The serializer reads and writes the
' public properties, following their attributes; the fields are never touched directly. Optional
' value-type data pairs a Nullable property with an XmlIgnore'd ...Specified flag, and that flag
' alone decides whether the element is written. A related record usually appears twice, once as a
' nested object and once as a separate Id string, and the caller must keep the two in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class NavigationMenuItemLocalization
    Inherits sObject
    
    ''' <summary>
    ''' Holds one localized text for a menu item: a Language string and a Value string, tied to the
    ''' owning NavigationMenuItem through Parent and ParentId. The class declares no constructor, so
    ''' VB supplies a public parameterless one, which XmlSerializer needs in order to create
    ''' instances while reading. Adding only a constructor that takes parameters would stop these
    ''' records from being deserialized.
    ''' </summary>
    Private createdByField As User
    
    ''' <summary>
    ''' Kept apart from createdByField, and no code here links the Id string to the User object. A
    ''' caller that sets one must set the other itself if they are to agree, and a reply may fill
    ''' either, both or neither.
    ''' </summary>
    Private createdByIdField As String
    
    ''' <summary>
    ''' An optional date is stored as a Nullable value next to the Boolean flag below. To send a
    ''' date, set both: XmlSerializer checks only the flag when deciding whether to write the
    ''' element.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Backs CreatedDateSpecified. Example: with a date stored and the flag False, no CreatedDate
    ''' element is written. With the flag True, the element is written. With CreatedDate = Nothing
    ''' and the flag True, an empty element marked xsi:nil="true" is written. When reading, the
    ''' serializer sets the flag to True once it finds the element.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private namespacePrefixField As String
    
    Private parentField As NavigationMenuItem
    
    Private parentIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private valueField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            ' Returns the stored User reference itself rather than a copy, so edits made through
            ' the returned object show up in this record and in anything else holding the same
            ' object.
            Return Me.createdByField
        End Get
        Set
            ' Because the property carries IsNullable:=true, assigning Nothing makes the
            ' serializer write a CreatedBy element with xsi:nil="true" instead of leaving the
            ' element out.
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
            ' Storing a date here does not touch CreatedDateSpecified. If that flag is still
            ' False, the date is silently dropped from the outgoing XML.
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
            ' The XmlIgnore attribute keeps this flag from being sent as an element of its own.
            ' Its only effect on the XML is whether CreatedDate is written.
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
            ' Stored exactly as given. Nothing here checks the format or compares it with the
            ' Language of other records.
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
            ' Like CreatedBy, this nested User is written in full when set, or as an xsi:nil
            ' element when Nothing. LastModifiedById is not updated to match.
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
            ' Works like CreatedDate: set LastModifiedDateSpecified to True as well, or the value
            ' stays in memory but is not sent.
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
            ' Set by the serializer on read when a LastModifiedDate element is present, so a False
            ' value after reading means the element was absent.
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            ' A Nothing value is still written as an element, marked xsi:nil="true", because of
            ' IsNullable:=true.
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As NavigationMenuItem
        Get
            ' Parent is a full NavigationMenuItem. Writing this record therefore nests the whole
            ' parent object inside it, including that item's own Parent and any QueryResult
            ' objects it holds.
            Return Me.parentField
        End Get
        Set
            ' Assigning Parent leaves ParentId as it was, and the two are written as separate
            ' elements.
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
            ' The serializer writes the date with its DateTimeKind. A Utc value gets a "Z" suffix,
            ' a Local value gets its offset, and an Unspecified value gets neither. Mixing kinds
            ' across records can therefore send times that look equal but are not.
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
            ' Example: after SystemModstamp is set and this flag is set True, the element is sent.
            ' Setting the flag back to False removes the element again without clearing the stored
            ' date.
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
            ' Inside this setter, "value" means the implicit setter parameter and not the Value
            ' property, so the line stores the incoming string and does not call the setter again.
            Me.valueField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class NavigationMenuItem
    Inherits sObject
    
    ''' <summary>
    ''' Describes one navigation menu entry: a Label, a Position, Target, TargetPrefs and Type
    ''' strings, an AccessRestriction string, the link set it belongs to, and an optional Parent
    ''' item. The same type is used for NavigationMenuItemLocalization.Parent and for its own Parent
    ''' property.
    ''' </summary>
    Private accessRestrictionField As String
    
    Private createdByField As User
    
    ''' <summary>
    ''' The Id string and the CreatedBy object are independent, and only the caller keeps them
    ''' consistent.
    ''' </summary>
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Related records come as a QueryResult object, not a list. When it is Nothing, the serializer
    ''' writes an element with xsi:nil="true".
    ''' </summary>
    Private customBrandsField As QueryResult
    
    Private defaultListViewField As ListView
    
    ''' <summary>
    ''' Separate from defaultListViewField; setting DefaultListView does not fill this Id, nor the
    ''' reverse.
    ''' </summary>
    Private defaultListViewIdField As String
    
    ''' <summary>
    ''' Three-state value: Nothing, True or False. Together with the flag below, it decides what, if
    ''' anything, is sent.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Example: with IsDeleted = False and this flag False, no IsDeleted element is written. With
    ''' the flag True, &lt;IsDeleted&gt;false&lt;/IsDeleted&gt; is written. With IsDeleted = Nothing
    ''' and the flag True, an xsi:nil element is written.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean
    
    Private labelField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds this item's localizations as a QueryResult. Nothing here ties its contents to
    ''' NavigationMenuItemLocalization records or to their ParentId values.
    ''' </summary>
    Private localizationField As QueryResult
    
    Private navigationLinkSetField As NavigationLinkSet
    
    ''' <summary>
    ''' Must be kept in step with navigationLinkSetField by the caller; the setters of both
    ''' properties store only their own value.
    ''' </summary>
    Private navigationLinkSetIdField As String
    
    ''' <summary>
    ''' A self-referencing field, so items can be chained through Parent. If a chain loops back to
    ''' an item already being written, XmlSerializer fails with a circular reference error instead
    ''' of producing XML.
    ''' </summary>
    Private parentField As NavigationMenuItem
    
    Private parentIdField As String
    
    ''' <summary>
    ''' No range is enforced. Zero, negative numbers or the same Position on two sibling items are
    ''' all stored and sent as given.
    ''' </summary>
    Private positionField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Example: with Position = 3 and this flag True, &lt;Position&gt;3&lt;/Position&gt; is
    ''' written. With the flag False, nothing is written, even though 3 is still stored.
    ''' </summary>
    Private positionFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private targetField As String
    
    Private targetPrefsField As String
    
    ''' <summary>
    ''' Stored and sent verbatim. Nothing here limits it to a fixed set of values.
    ''' </summary>
    Private typeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessRestriction() As String
        Get
            Return Me.accessRestrictionField
        End Get
        Set
            ' The string is kept as given, with no parsing; a Nothing value is sent as an xsi:nil
            ' element.
            Me.accessRestrictionField = value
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
    Public Property DefaultListView() As ListView
        Get
            Return Me.defaultListViewField
        End Get
        Set
            Me.defaultListViewField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultListViewId() As String
        Get
            Return Me.defaultListViewIdField
        End Get
        Set
            Me.defaultListViewIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Changing IsDeleted leaves IsDeletedSpecified alone, so set that flag too when the
            ' value must be sent.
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
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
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
    Public Property Localization() As QueryResult
        Get
            Return Me.localizationField
        End Get
        Set
            ' Replaces the whole QueryResult reference. The previous object is not copied or
            ' merged.
            Me.localizationField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NavigationLinkSet() As NavigationLinkSet
        Get
            Return Me.navigationLinkSetField
        End Get
        Set
            Me.navigationLinkSetField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NavigationLinkSetId() As String
        Get
            Return Me.navigationLinkSetIdField
        End Get
        Set
            ' Updating only this Id while NavigationLinkSet still holds another object sends two
            ' values that disagree.
            Me.navigationLinkSetIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As NavigationMenuItem
        Get
            Return Me.parentField
        End Get
        Set
            ' Does not touch ParentId. Clearing Parent to Nothing still sends the old ParentId
            ' unless it is cleared as well.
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
    Public Property Position() As System.Nullable(Of Integer)
        Get
            Return Me.positionField
        End Get
        Set
            Me.positionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PositionSpecified() As Boolean
        Get
            Return Me.positionFieldSpecified
        End Get
        Set
            ' The serializer sets this to True on read when a Position element is present, so it
            ' distinguishes a missing Position from a Position of Nothing.
            Me.positionFieldSpecified = value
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
    Public Property Target() As String
        Get
            Return Me.targetField
        End Get
        Set
            ' Target and TargetPrefs are plain strings with no check that they fit together or
            ' match Type.
            Me.targetField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TargetPrefs() As String
        Get
            Return Me.targetPrefsField
        End Get
        Set
            Me.targetPrefsField = value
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
Public Class NavigationLinkSet
    Inherits sObject
    
    ''' <summary>
    ''' A named set of navigation links, with DeveloperName, MasterLabel and Language strings and a
    ''' Network reference. NavigationMenuItem points here through its NavigationLinkSet and
    ''' NavigationLinkSetId properties.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' DeveloperName and MasterLabel are separate strings; neither is derived from the other here.
    ''' </summary>
    Private developerNameField As String
    
    ''' <summary>
    ''' Like the other optional values, IsDeleted is sent only when IsDeletedSpecified is True.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    ''' <summary>
    ''' Typed as Name, while the matching networkIdField holds a plain string. The two are not
    ''' synchronized.
    ''' </summary>
    Private networkField As Name
    
    Private networkIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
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
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            ' The setter stores the string unchanged. Uniqueness or format is not checked here.
            Me.developerNameField = value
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
            ' XmlIgnore keeps this flag out of the XML. It only controls whether IsDeleted is
            ' written.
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
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            ' Example: storing a date without setting LastModifiedDateSpecified to True leaves the
            ' element out of the request.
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
    Public Property Network() As Name
        Get
            Return Me.networkField
        End Get
        Set
            ' Assigning Network leaves NetworkId unchanged.
            Me.networkField = value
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
            ' Must be True for SystemModstamp to be written; after a read, True means the element
            ' was present.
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
Public Class Meeting_Report__Tag
    Inherits sObject
    
    ''' <summary>
    ''' Ties a TagDefinition to an item of type Meeting_Report__c, with a Name and a Type string.
    ''' Unlike the classes above, it has no CreatedBy or LastModified members, only CreatedDate and
    ''' SystemModstamp for dates.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' The tagged item as a nested Meeting_Report__c object, written in full when set and as an
    ''' xsi:nil element when Nothing.
    ''' </summary>
    Private itemField As Meeting_Report__c
    
    ''' <summary>
    ''' Kept independently of itemField; the caller keeps the Id and the object in agreement.
    ''' </summary>
    Private itemIdField As String
    
    ''' <summary>
    ''' A String property called Name. It is unrelated to the Name type used by
    ''' NavigationLinkSet.Network.
    ''' </summary>
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' A nested TagDefinition object, paired with the separate tagDefinitionIdField string.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    ''' <summary>
    ''' Stored and sent as given, with no check against any fixed set of values.
    ''' </summary>
    Private typeField As String
    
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
            ' Must be True for CreatedDate to be sent; the serializer sets it on read when the
            ' element appears.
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
    Public Property Item() As Meeting_Report__c
        Get
            Return Me.itemField
        End Get
        Set
            ' Replaces the nested object only. ItemId keeps its previous value.
            Me.itemField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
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
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            ' Changing the Id does not reload or clear TagDefinition, so both may be sent with
            ' different records.
            Me.tagDefinitionIdField = value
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
