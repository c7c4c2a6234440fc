' Holds one content workspace record as plain data that XmlSerializer maps to and from XML
' elements in the enterprise SOAP namespace named on the type. The class derives from sObject.
' Each value lives in a private backing field, and its property getter and setter only return or
' assign that field, with no validation or cross-field logic. Nullable date and Boolean values
' come with an XmlIgnore'd Specified flag that decides whether their element is written at all.
' String and object values carry IsNullable true, so they are always written, either with content
' or as an xsi:nil element. Related records are held twice, as an object reference and as a
' separate Id string, and nothing here keeps the two in step.
Option Strict Off
Option Explicit On

Imports System

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class ContentWorkspace
    Inherits sObject
    
    ''' <summary>
    ''' The six QueryResult fields back properties marked IsNullable true, so a value left as
    ''' Nothing is still written, as an empty element flagged xsi:nil="true", rather than dropped
    ''' from the output.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private contentFolderLinksField As QueryResult
    
    Private contentWorkspaceMembersField As QueryResult
    
    ''' <summary>
    ''' createdByField and createdByIdField are independent stores. Assigning a User here never
    ''' changes the Id string, and assigning an Id never loads a User, so a caller that needs both
    ''' to agree must set both.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' CreatedDate is a tri-state Nullable whose emission is governed by createdDateFieldSpecified,
    ''' not by the value. Example: CreatedDate set to a date with the flag False writes no
    ''' CreatedDate element. Nothing with the flag True writes a nil element.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' XmlSerializer sets this flag to True when it reads a CreatedDate element from incoming XML.
    ''' A newly constructed object starts with False, so code that builds an outgoing record must
    ''' set it explicitly, or the date is silently left out.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike the date and Boolean members, string members have no Specified companion. Because
    ''' IsNullable is true, leaving defaultRecordTypeIdField as Nothing still sends a nil element
    ''' instead of omitting it.
    ''' </summary>
    Private defaultRecordTypeIdField As String
    
    Private descriptionField As String
    
    Private developerNameField As String
    
    ''' <summary>
    ''' Nothing, True and False are three distinct stored states. The paired Specified field is a
    ''' fourth switch that hides all three from the XML when it is False.
    ''' </summary>
    Private isRestrictContentTypesField As System.Nullable(Of Boolean)
    
    Private isRestrictContentTypesFieldSpecified As Boolean
    
    ''' <summary>
    ''' isRestrictLinkedContentTypesField is stored and emitted independently of
    ''' isRestrictContentTypesField. The class accepts any combination of the two, including one set
    ''' and the other unspecified.
    ''' </summary>
    Private isRestrictLinkedContentTypesField As System.Nullable(Of Boolean)
    
    Private isRestrictLinkedContentTypesFieldSpecified As Boolean
    
    ''' <summary>
    ''' The last-modified reference and Id follow the same split storage as the creation pair.
    ''' Updating one of them leaves the other at whatever value it held before.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' If this date is deserialized from XML whose element is absent, it stays Nothing and its
    ''' Specified flag stays False. That lets a reader tell "not sent" apart from "sent as nil",
    ''' where the value is Nothing but the flag is True.
    ''' </summary>
    Private lastWorkspaceActivityDateField As System.Nullable(Of Date)
    
    Private lastWorkspaceActivityDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private namespacePrefixField As String
    
    Private rootContentFolderIdField As String
    
    ''' <summary>
    ''' A value assigned here while shouldAddCreatorMembershipFieldSpecified is False is kept in
    ''' memory but never reaches the serialized output, so setting only the Boolean has no effect on
    ''' what is sent.
    ''' </summary>
    Private shouldAddCreatorMembershipField As System.Nullable(Of Boolean)
    
    Private shouldAddCreatorMembershipFieldSpecified As Boolean
    
    ''' <summary>
    ''' systemModstampField has its own Specified flag, just like the other dates. Copying a record
    ''' between objects must copy both fields, or the timestamp is dropped on the next
    ''' serialization.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' tagModelField and workspaceTypeField accept any text, with no list of allowed values
    ''' checked, and are serialized exactly as assigned.
    ''' </summary>
    Private tagModelField As String
    
    Private workspaceTypeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentFolderLinks() As QueryResult
        Get
            Return Me.contentFolderLinksField
        End Get
        Set
            Me.contentFolderLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspaceMembers() As QueryResult
        Get
            Return Me.contentWorkspaceMembersField
        End Get
        Set
            Me.contentWorkspaceMembersField = value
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
            ' XmlIgnore keeps this flag out of the XML itself. The serializer only reads it while
            ' writing and sets it while reading, so it never appears as an element.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultRecordTypeId() As String
        Get
            Return Me.defaultRecordTypeIdField
        End Get
        Set
            Me.defaultRecordTypeIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    Public Property IsRestrictContentTypes() As System.Nullable(Of Boolean)
        Get
            Return Me.isRestrictContentTypesField
        End Get
        Set
            Me.isRestrictContentTypesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRestrictContentTypesSpecified() As Boolean
        Get
            Return Me.isRestrictContentTypesFieldSpecified
        End Get
        Set
            Me.isRestrictContentTypesFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRestrictLinkedContentTypes() As System.Nullable(Of Boolean)
        Get
            Return Me.isRestrictLinkedContentTypesField
        End Get
        Set
            Me.isRestrictLinkedContentTypesField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRestrictLinkedContentTypesSpecified() As Boolean
        Get
            Return Me.isRestrictLinkedContentTypesFieldSpecified
        End Get
        Set
            Me.isRestrictLinkedContentTypesFieldSpecified = value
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
    Public Property LastWorkspaceActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.lastWorkspaceActivityDateField
        End Get
        Set
            Me.lastWorkspaceActivityDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastWorkspaceActivityDateSpecified() As Boolean
        Get
            Return Me.lastWorkspaceActivityDateFieldSpecified
        End Get
        Set
            Me.lastWorkspaceActivityDateFieldSpecified = value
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
    Public Property RootContentFolderId() As String
        Get
            Return Me.rootContentFolderIdField
        End Get
        Set
            Me.rootContentFolderIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShouldAddCreatorMembership() As System.Nullable(Of Boolean)
        Get
            Return Me.shouldAddCreatorMembershipField
        End Get
        Set
            Me.shouldAddCreatorMembershipField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShouldAddCreatorMembershipSpecified() As Boolean
        Get
            Return Me.shouldAddCreatorMembershipFieldSpecified
        End Get
        Set
            Me.shouldAddCreatorMembershipFieldSpecified = value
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
            ' The getter reports the Specified state as last assigned, by the serializer or by
            ' caller code. It does not look at whether SystemModstamp currently holds a value.
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagModel() As String
        Get
            Return Me.tagModelField
        End Get
        Set
            Me.tagModelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkspaceType() As String
        Get
            ' The setter stores whatever string it receives, Nothing included. Nothing is then
            ' written as a nil WorkspaceType element on the next serialization.
            Return Me.workspaceTypeField
        End Get
        Set
            Me.workspaceTypeField = value
        End Set
    End Property
End Class
