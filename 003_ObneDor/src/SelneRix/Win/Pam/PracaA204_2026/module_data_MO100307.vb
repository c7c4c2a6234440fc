' Binds a module_data XML element holding three optional text children, DA5356, DA5357 and DA5358,
' to a class that XmlSerializer can fill and write, with each property simply storing its own
' field. Elements are named after the properties and written in this order; a missing element
' leaves its property Nothing.
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.PracaA204_2026
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
     System.Xml.Serialization.XmlRootAttribute("module_data", [Namespace]:="", IsNullable:=false)>  _
    Public Class module_data_MO100307

        ''' <summary>
        ''' The same three names are flat properties of PracaB204_2026.module_data, which lines up
        ''' with this class by name only.
        ''' </summary>
        Private dA5356Field As String

        Private dA5357Field As String

        Private dA5358Field As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property DA5356() As String
            Get
                Return Me.dA5356Field
            End Get
            Set
                Me.dA5356Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property DA5357() As String
            Get
                Return Me.dA5357Field
            End Get
            Set
                Me.dA5357Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property DA5358() As String
            Get
                Return Me.dA5358Field
            End Get
            Set
                ' Assigning Nothing here omits DA5358 from the written output; an empty string
                ' writes an empty element.
                Me.dA5358Field = value
            End Set
        End Property
    End Class
End Namespace
