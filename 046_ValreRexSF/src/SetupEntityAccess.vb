' Holds one SetupEntityAccess record as a plain data object that XmlSerializer reads from and
' writes to SOAP messages in the enterprise sObject namespace. Each property passes straight
' through to its private field with no validation, so the serializer and any caller see exactly
' what was last assigned. SystemModstamp and its Specified flag are the only coordinated pair:
' together they decide whether the timestamp element is written.
Imports System.xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SetupEntityAccess
    Inherits sObject

    ''' <summary>
    ''' Object form of the parent record, stored apart from parentIdField. Assigning one never
    ''' updates the other, so callers must keep the two consistent themselves.
    ''' </summary>
    Private parentField As PermissionSet

    Private parentIdField As String

    Private setupEntityIdField As String

    Private setupEntityTypeField As String

    ''' <summary>
    ''' Nullable so that a missing timestamp differs from a real one. It is written only while
    ''' systemModstampFieldSpecified is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Parent() As PermissionSet
        Get
            Return Me.parentField
        End Get
        Set(ByVal value As PermissionSet)
            Me.parentField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property SetupEntityId() As String
        Get
            Return Me.setupEntityIdField
        End Get
        Set(ByVal value As String)
            Me.setupEntityIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property SetupEntityType() As String
        Get
            Return Me.setupEntityTypeField
        End Get
        Set(ByVal value As String)
            Me.setupEntityTypeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            ' XmlSerializer checks this flag before writing SystemModstamp and sets it True when
            ' that element appears in incoming XML. XmlIgnore keeps the flag itself out of the
            ' message.
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class
