''' <summary>
''' Holds one user sharing row for XmlSerializer in the enterprise SOAP namespace as fields behind
''' pass-through properties, with no logic. IsActive and LastModifiedDate are Nullable and written
''' only while their Specified flags are True; the serializer sets those flags when it finds the
''' elements on read. Unlike the other share classes here, it has no parent or IsDeleted member and
''' instead pairs a User object with UserId and gives access as UserAccessLevel. Strings and
''' references left Nothing are written as nil elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class UserShare
    Inherits sObject

    ''' <summary>
    ''' Three states on the object, but the XML sees the value only when IsActiveSpecified is True.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Left False by assignments to IsActive, so outgoing code must set it explicitly.
    ''' </summary>
    Private isActiveFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Free text, stored and sent unchanged.
    ''' </summary>
    Private rowCauseField As String

    ''' <summary>
    ''' User and UserId are kept separately and are not synchronized by the setters.
    ''' </summary>
    Private userField As User

    ''' <summary>
    ''' Named UserAccessLevel here rather than AccessLevel, so the XML element is UserAccessLevel;
    ''' it is an unchecked string.
    ''' </summary>
    Private userAccessLevelField As String

    Private userIdField As String

    ''' <summary>
    ''' Typed as Name, while the User field uses the class User; the two references are unrelated in
    ''' this class.
    ''' </summary>
    Private userOrGroupField As Name

    Private userOrGroupIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = Value
        End Set
    End Property

    ''' <summary>
    ''' The serializer links this flag to IsActive by name; XmlIgnore keeps the flag itself out of
    ''' the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = Value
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

    ''' <summary>
    ''' Set True by the serializer when a LastModifiedDate element was read, including one marked
    ''' nil.
    ''' </summary>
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
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserAccessLevel() As String
        Get
            Return Me.userAccessLevelField
        End Get
        Set
            Me.userAccessLevelField = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing is written as a nil UserOrGroup element, not left out.
    ''' </summary>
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
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = Value
        End Set
    End Property
End Class
