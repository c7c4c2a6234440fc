Namespace EcoSun.Win.Pam

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class ModuleMO100340Data
    
    Private dA5460Field As String
    
    Private dA5459Field As String
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA5460() As String
        Get
            Return Me.dA5460Field
        End Get
        Set
            Me.dA5460Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DA5459() As String
        Get
            Return Me.dA5459Field
        End Get
        Set
            Me.dA5459Field = value
        End Set
    End Property
    
End Class
End Namespace
