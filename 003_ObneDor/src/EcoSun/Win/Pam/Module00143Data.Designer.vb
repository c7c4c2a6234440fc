Namespace EcoSun.Win.Pam

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class Module00143Data
    
    Private aA1431Field As String
    
    Private aR1450Field As String
    
    Private aR1451Field As String
    
    Private aJ8892Field As String
    
    Private aO2701Field As String
    
    Private aQ5716Field As String
    
    Private aO2697Field As String
    
    Private aQ3988Field As String
    
    Private aO2719Field As String
    
    Private aM5083Field As String
    
    Private aR1403Field As String
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AA1431() As String
        Get
            Return Me.aA1431Field
        End Get
        Set
            Me.aA1431Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AR1450() As String
        Get
            Return Me.aR1450Field
        End Get
        Set
            Me.aR1450Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AR1451() As String
        Get
            Return Me.aR1451Field
        End Get
        Set
            Me.aR1451Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AJ8892() As String
        Get
            Return Me.aJ8892Field
        End Get
        Set
            Me.aJ8892Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AO2701() As String
        Get
            Return Me.aO2701Field
        End Get
        Set
            Me.aO2701Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AQ5716() As String
        Get
            Return Me.aQ5716Field
        End Get
        Set
            Me.aQ5716Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AO2697() As String
        Get
            Return Me.aO2697Field
        End Get
        Set
            Me.aO2697Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AQ3988() As String
        Get
            Return Me.aQ3988Field
        End Get
        Set
            Me.aQ3988Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AO2719() As String
        Get
            Return Me.aO2719Field
        End Get
        Set
            Me.aO2719Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AM5083() As String
        Get
            Return Me.aM5083Field
        End Get
        Set
            Me.aM5083Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AR1403() As String
        Get
            Return Me.aR1403Field
        End Get
        Set
            Me.aR1403Field = value
        End Set
    End Property
End Class
End Namespace
