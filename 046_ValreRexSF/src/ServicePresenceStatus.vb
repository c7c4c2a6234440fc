''' <summary>
''' Holds one record of the enterprise SOAP namespace as a property bag for XmlSerializer, with no
''' logic beyond storing values: each public property reads or writes exactly one private backing
''' field. Date and Boolean columns are Nullable and each is paired with an XxxSpecified flag that
''' the serializer reads to decide whether to write the element, and sets to True when it reads the
''' element back. Strings and object references have no flag and, being marked IsNullable, are
''' written as xsi:nil elements when left Nothing. DebuggerStepThrough makes the debugger skip over
''' these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class ServicePresenceStatus
    Inherits sObject

    ''' <summary>
    ''' CreatedBy and CreatedById are kept in separate fields and nothing links them, so assigning
    ''' only the id string leaves CreatedBy as Nothing, and the reverse.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' Starts False, so a new instance leaves out CreatedDate even after a date has been assigned,
    ''' until CreatedDateSpecified is also set.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    Private developerNameField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private languageField As String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private masterLabelField As String

    Private setupEntityAccessItemsField As QueryResult

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Because IsNullable is True, a Nothing user is not skipped but written as an element marked
    ''' xsi:nil="true".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = Value
        End Set
    End Property

    ''' <summary>
    ''' Worked case: a date assigned with CreatedDateSpecified still False gives no CreatedDate
    ''' element, while the flag set True with the value left Nothing gives a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = Value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML; the serializer finds it only because its
    ''' name is CreatedDate plus the Specified suffix.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Setting this flag does not touch CreatedDate, and setting CreatedDate does not touch
            ' this flag; callers must keep the two in step.
            Me.createdDateFieldSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = Value
        End Set
    End Property

    ''' <summary>
    ''' The Nullable gives three states on the object (True, False, Nothing), but whether any of
    ''' them is written depends on IsDeletedSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled in by the serializer on read: True means an IsDeleted element was present, even if it
    ''' carried xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds a nested QueryResult by reference; the setter keeps the object it is given, so later
    ''' changes to that object show through this property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SetupEntityAccessItems() As QueryResult
        Get
            Return Me.setupEntityAccessItemsField
        End Get
        Set
            Me.setupEntityAccessItemsField = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as CreatedDate: the timestamp reaches the XML only while
    ''' SystemModstampSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = Value
        End Set
    End Property

    ''' <summary>
    ''' Left False by a plain assignment to SystemModstamp, so code building an outgoing record has
    ''' to set it explicitly.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = Value
        End Set
    End Property
End Class
