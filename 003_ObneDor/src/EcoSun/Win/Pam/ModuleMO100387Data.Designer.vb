Imports System.ComponentModel

Namespace EcoSun.Win.Pam

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class ModuleMO100387Data
    
    Private dA6050Field As String = "Bratislava"
    
    Private dA6051Field As String
    
    Private dA6052Field As String
    
    Private dA6053Field As String
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     DefaultValueAttribute("Bratislava")>  _
    Public Property DA6050() As String
        Get
            Return Me.dA6050Field
        End Get
        Set
            Me.dA6050Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA6051() As String
        Get
            Return Me.dA6051Field
        End Get
        Set
            Me.dA6051Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA6052() As String
        Get
            Return Me.dA6052Field
        End Get
        Set
            Me.dA6052Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA6053() As String
        Get
            Return Me.dA6053Field
        End Get
        Set
            Me.dA6053Field = value
        End Set
    End Property
    
End Class
End Namespace
