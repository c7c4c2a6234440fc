' Stores a subscription record pairing a ContentWorkspace with a User, each held as an object and
' as an Id string, for XmlSerializer to map to and from XML in the declared namespace. There are
' no Specified flags here, so all four properties are always serialized, as values or as xsi:nil.
Option Strict Off
Option Explicit On

Imports System

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class ContentWorkspaceSubscription
    Inherits sObject
    
    Private contentWorkspaceField As ContentWorkspace
    
    Private contentWorkspaceIdField As String
    
    ''' <summary>
    ''' userField and userIdField are separate stores. Setting the User object leaves UserId
    ''' unchanged, so both must be assigned if the sent record should carry both.
    ''' </summary>
    Private userField As User
    
    Private userIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspace() As ContentWorkspace
        Get
            Return Me.contentWorkspaceField
        End Get
        Set
            Me.contentWorkspaceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspaceId() As String
        Get
            Return Me.contentWorkspaceIdField
        End Get
        Set
            Me.contentWorkspaceIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
End Class
