''' <summary>
''' Carries one sharing row of the presence records as plain stored values for XmlSerializer in the
''' enterprise SOAP namespace; no property computes or checks anything. Only IsDeleted and
''' LastModifiedDate have Specified flags that decide whether they are written; the serializer sets
''' those flags when it reads the elements. Every other member is a string or object reference,
''' written as an xsi:nil element when Nothing. The parent is held both as a UserServicePresence
''' object and as an id string, and nothing keeps the two in step.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserServicePresenceShare
    Inherits sObject

    ''' <summary>
    ''' Free text with no validation; any value assigned is serialized unchanged.
    ''' </summary>
    Private accessLevelField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Starts False, so IsDeleted is left out of outgoing XML until this is set, whatever its
    ''' value.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as UserServicePresence, the class defined in this program, so a nested Parent element
    ''' is read into its full set of properties.
    ''' </summary>
    Private parentField As UserServicePresence

    ''' <summary>
    ''' Independent of Parent; filling only one leaves the other Nothing, which then goes out as a
    ''' nil element.
    ''' </summary>
    Private parentIdField As String

    ''' <summary>
    ''' Stored as given with no check against allowed values.
    ''' </summary>
    Private rowCauseField As String

    ''' <summary>
    ''' The same Name-typed reference pattern as the other share classes, paired with the separate
    ''' userOrGroupIdField.
    ''' </summary>
    Private userOrGroupField As Name

    Private userOrGroupIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = Value
        End Set
    End Property

    ''' <summary>
    ''' Even with IsDeletedSpecified set True, a Nothing value is written as nil, not False.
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

    ''' <summary>
    ''' Worked case: a date assigned with LastModifiedDateSpecified still False produces no
    ''' LastModifiedDate element at all.
    ''' </summary>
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

    ''' <summary>
    ''' Stores the reference it is given; the Parent object is not copied.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property Parent() As UserServicePresence
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserOrGroupId() As String
        Get
            ' The id string is returned exactly as stored, including Nothing.
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = Value
        End Set
    End Property
End Class
