Namespace EcoSun.Win.Pam

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class ModuleMO100307Data
    
    Private dA5356Field As String
    
    Private dA5357Field As String
    
    Private dA5358Field As String
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA5356() As String
        Get
            Return Me.dA5356Field
        End Get
        Set
            Me.dA5356Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA5357() As String
        Get
            Return Me.dA5357Field
        End Get
        Set
            Me.dA5357Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA5358() As String
        Get
            Return Me.dA5358Field
        End Get
        Set
            Me.dA5358Field = value
        End Set
    End Property
    
End Class
End Namespace
