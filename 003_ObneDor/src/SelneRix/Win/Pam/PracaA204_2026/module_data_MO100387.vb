' Binds a module_data XML element with four optional text children, DA6050 to DA6053, to a class
' for XmlSerializer. Only DA6050 has a default; the other three start as Nothing.
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.PracaA204_2026
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
     System.Xml.Serialization.XmlRootAttribute("module_data", [Namespace]:="", IsNullable:=false)>  _
    Public Class module_data_MO100387

        ''' <summary>
        ''' The initializer and the DefaultValueAttribute must hold the same text. When DA6050
        ''' equals it, XmlSerializer leaves the element out, and reading a document without the
        ''' element keeps the initializer's value. For example, set DA6050 = "Bratislava" and
        ''' serialize: the output has no DA6050 element. Deserialize it again and the property
        ''' returns "Bratislava".
        ''' </summary>
        Private dA6050Field As String = "Bratislava"

        Private dA6051Field As String

        Private dA6052Field As String

        Private dA6053Field As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ComponentModel.DefaultValueAttribute("Bratislava")>  _
        Public Property DA6050() As String
            Get
                Return Me.dA6050Field
            End Get
            Set
                ' Assigning Nothing also writes no element, so after a round trip the property
                ' reads "Bratislava" rather than Nothing.
                Me.dA6050Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property DA6051() As String
            Get
                ' DA6051 to DA6053 match properties of the same names on
                ' PracaB204_2026.module_data.
                Return Me.dA6051Field
            End Get
            Set
                Me.dA6051Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property DA6052() As String
            Get
                Return Me.dA6052Field
            End Get
            Set
                Me.dA6052Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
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
