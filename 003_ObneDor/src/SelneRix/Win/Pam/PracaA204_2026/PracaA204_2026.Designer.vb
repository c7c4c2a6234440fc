Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.PracaA204_2026

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Partial Public Class questionnaire
    
    Private itemsField() As String
    
    Private itemsElementNameField() As ItemsChoiceType
    
    Private periodField As period_4
    
    Private section_SE011469Field As questionnaireSection_SE011469
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("addCode", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlElementAttribute("identifier", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlElementAttribute("reportingUnitCode", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
     System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName")>  _
    Public Property Items() As String()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("ItemsElementName"),  _
     System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ItemsElementName() As ItemsChoiceType()
        Get
            Return Me.itemsElementNameField
        End Get
        Set
            Me.itemsElementNameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property period() As period_4
        Get
            Return Me.periodField
        End Get
        Set
            Me.periodField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property section_SE011469() As questionnaireSection_SE011469
        Get
            Return Me.section_SE011469Field
        End Get
        Set
            Me.section_SE011469Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class questionnaireSection_SE011469
    
    Private module_00002Field As questionnaireSection_SE011469Module_00002
    
    Private module_00005Field As questionnaireSection_SE011469Module_00005
    
    Private module_MO100307Field As questionnaireSection_SE011469Module_MO100307
    
    Private module_MO100387Field As questionnaireSection_SE011469Module_MO100387
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_00002() As questionnaireSection_SE011469Module_00002
        Get
            Return Me.module_00002Field
        End Get
        Set
            Me.module_00002Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_00005() As questionnaireSection_SE011469Module_00005
        Get
            Return Me.module_00005Field
        End Get
        Set
            Me.module_00005Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_MO100307() As questionnaireSection_SE011469Module_MO100307
        Get
            Return Me.module_MO100307Field
        End Get
        Set
            Me.module_MO100307Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_MO100387() As questionnaireSection_SE011469Module_MO100387
        Get
            Return Me.module_MO100387Field
        End Get
        Set
            Me.module_MO100387Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class questionnaireSection_SE011469Module_00002
    
    Private module_dataField As module_data_00002
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("module_data", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_data() As module_data_00002
        Get
            Return Me.module_dataField
        End Get
        Set
            Me.module_dataField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class questionnaireSection_SE011469Module_00005
    
    Private module_dataField As module_data_00005
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("module_data", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_data() As module_data_00005
        Get
            Return Me.module_dataField
        End Get
        Set
            Me.module_dataField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class questionnaireSection_SE011469Module_MO100307
    
    Private module_dataField As module_data_MO100307
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("module_data", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_data() As module_data_MO100307
        Get
            Return Me.module_dataField
        End Get
        Set
            Me.module_dataField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Partial Public Class questionnaireSection_SE011469Module_MO100387
    
    Private module_dataField As module_data_MO100387
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("module_data", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property module_data() As module_data_MO100387
        Get
            Return Me.module_dataField
        End Get
        Set
            Me.module_dataField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute("module_data", [Namespace]:="", IsNullable:=false)>  _
Partial Public Class module_data_00002
    
    Private aR1394Field As String
    
    Private aR1395Field As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AR1394() As String
        Get
            Return Me.aR1394Field
        End Get
        Set
            Me.aR1394Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property AR1395() As String
        Get
            Return Me.aR1395Field
        End Get
        Set
            Me.aR1395Field = value
        End Set
    End Property
End Class

End Namespace
