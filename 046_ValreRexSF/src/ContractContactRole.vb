' Holds one record linking a Contact to a Contract with a role, as plain data that XmlSerializer
' reads from and writes to XML in the namespace named on the type. Contact, contract, creator and
' modifier are each kept as an object reference plus an Id string, and no accessor keeps the two
' in step. Dates and the IsDeleted and IsPrimary flags are Nullable values whose presence in the
' XML is controlled by companion XmlIgnore'd Specified flags. Role and the other strings are
' always written, as text or xsi:nil.
Option Strict Off
Option Explicit On

Imports System

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class ContractContactRole
    Inherits sObject
    
    ''' <summary>
    ''' contactField and contactIdField are independent. A record with only Contact assigned still
    ''' sends ContactId, as a nil element, because IsNullable is true and strings have no Specified
    ''' switch.
    ''' </summary>
    Private contactField As Contact
    
    Private contactIdField As String
    
    ''' <summary>
    ''' The same object-versus-Id split applies to the contract. Assigning contractIdField is what
    ''' carries the contract Id as a string; a Contract object alone does not fill it in.
    ''' </summary>
    Private contractField As Contract
    
    Private contractIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' isDeletedField is a tri-state value like the others. After reading XML without an IsDeleted
    ''' element, it is Nothing with the flag False, so code must not treat that as False.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsPrimary is emitted only when isPrimaryFieldSpecified is True. Example: IsPrimary set to
    ''' True with the flag left False sends no IsPrimary element, so the primary marking never
    ''' leaves this object.
    ''' </summary>
    Private isPrimaryField As System.Nullable(Of Boolean)
    
    Private isPrimaryFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' roleField accepts any string, and no list of allowed roles is checked. Nothing is sent as a
    ''' nil Role element.
    ''' </summary>
    Private roleField As String
    
    ''' <summary>
    ''' systemModstampField and its flag must be copied together when cloning a record. Copying only
    ''' the date leaves the flag False, and the timestamp is then omitted on output.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contact() As Contact
        Get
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
    Public Property Contract() As Contract
        Get
            Return Me.contractField
        End Get
        Set
            Me.contractField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContractId() As String
        Get
            Return Me.contractIdField
        End Get
        Set
            Me.contractIdField = value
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
    Public Property IsPrimary() As System.Nullable(Of Boolean)
        Get
            Return Me.isPrimaryField
        End Get
        Set
            Me.isPrimaryField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrimarySpecified() As Boolean
        Get
            ' The getter returns the flag exactly as last set, by the serializer when reading or
            ' by caller code. It is not computed from whether IsPrimary has a value.
            Return Me.isPrimaryFieldSpecified
        End Get
        Set
            Me.isPrimaryFieldSpecified = value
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
    Public Property Role() As String
        Get
            Return Me.roleField
        End Get
        Set
            Me.roleField = value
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
            ' Setting this flag True while SystemModstamp is Nothing makes the serializer write a
            ' nil SystemModstamp element instead of omitting it.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class
