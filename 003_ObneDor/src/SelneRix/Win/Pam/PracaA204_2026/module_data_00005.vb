' Reads and writes a module_data XML element with twenty optional text children through
' XmlSerializer, one public String property per child, each passing straight through to its
' private field. The serializer names each child after its property and writes the children in
' property declaration order, so moving a property moves its element. No value is parsed, trimmed
' or checked: callers get exactly the text the XML holds. module_data_MO100307 and
' module_data_MO100387 use the same root name module_data, so the XML root alone does not decide
' the class; the caller must choose which one to deserialize into.
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.PracaA204_2026
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
     System.Xml.Serialization.XmlRootAttribute("module_data", [Namespace]:="", IsNullable:=false)>  _
    Public Class module_data_00005

        ''' <summary>
        ''' Every field starts as Nothing and stays Nothing when its element is missing from the
        ''' input. XmlSerializer skips Nothing strings when writing, so a read-then-write round trip
        ''' leaves missing elements out instead of adding empty ones.
        ''' </summary>
        Private aA1449Field As String

        Private aA1431Field As String

        Private aA1538Field As String

        Private aE9387Field As String

        Private aA1546Field As String

        Private aJ8892Field As String

        Private aO2701Field As String

        Private aQ5716Field As String

        Private aR1450Field As String

        Private aR1451Field As String

        Private aO2697Field As String

        Private aQ6218Field As String

        ''' <summary>
        ''' Fields are declared in the same order as the properties, but only property order governs
        ''' the XML output, since the serializer works on the public properties.
        ''' </summary>
        Private aQ3988Field As String

        Private aR0083Field As String

        Private aO2719Field As String

        Private aM5083Field As String

        Private aQ1813Field As String

        Private aM5482Field As String

        Private aQ6219Field As String

        Private aR1403Field As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AA1449() As String
            Get
                ' An element that is present but empty, such as <AA1449/>, reads back as an empty
                ' string, not Nothing, so code that treats blank and missing alike has to test for
                ' both.
                Return Me.aA1449Field
            End Get
            Set
                ' Stored as given; when the value is written, characters such as < and & are
                ' escaped by the serializer, so the text need not be XML-safe.
                Me.aA1449Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AA1431() As String
            Get
                Return Me.aA1431Field
            End Get
            Set
                ' AA1431 is the first of eleven names here that reappear as flat properties of
                ' PracaB204_2026.module_data; AA1449, AA1538, AE9387, AA1546, AQ6218, AR0083,
                ' AQ1813, AM5482 and AQ6219 have no counterpart there.
                Me.aA1431Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AA1538() As String
            Get
                Return Me.aA1538Field
            End Get
            Set
                Me.aA1538Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AE9387() As String
            Get
                Return Me.aE9387Field
            End Get
            Set
                Me.aE9387Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AA1546() As String
            Get
                Return Me.aA1546Field
            End Get
            Set
                Me.aA1546Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AJ8892() As String
            Get
                Return Me.aJ8892Field
            End Get
            Set
                ' Assigning Nothing leaves the element out of the next written output, while
                ' assigning an empty string writes an empty element, <AJ8892 />.
                Me.aJ8892Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AO2701() As String
            Get
                Return Me.aO2701Field
            End Get
            Set
                Me.aO2701Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AQ5716() As String
            Get
                ' Unlike DA6050 in module_data_MO100387, no property of this class carries a
                ' DefaultValueAttribute, so every non-Nothing value is written, including empty
                ' ones.
                Return Me.aQ5716Field
            End Get
            Set
                Me.aQ5716Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AR1450() As String
            Get
                Return Me.aR1450Field
            End Get
            Set
                Me.aR1450Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AR1451() As String
            Get
                Return Me.aR1451Field
            End Get
            Set
                Me.aR1451Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AO2697() As String
            Get
                Return Me.aO2697Field
            End Get
            Set
                Me.aO2697Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AQ6218() As String
            Get
                Return Me.aQ6218Field
            End Get
            Set
                Me.aQ6218Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AQ3988() As String
            Get
                Return Me.aQ3988Field
            End Get
            Set
                Me.aQ3988Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AR0083() As String
            Get
                ' Form Unqualified writes the element without a namespace prefix; because the root
                ' namespace is empty, the document carries no namespace at all.
                Return Me.aR0083Field
            End Get
            Set
                Me.aR0083Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AO2719() As String
            Get
                Return Me.aO2719Field
            End Get
            Set
                Me.aO2719Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AM5083() As String
            Get
                ' The getter hands back the stored string reference; strings are immutable, so
                ' callers can change the stored value only through the setter.
                Return Me.aM5083Field
            End Get
            Set
                Me.aM5083Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AQ1813() As String
            Get
                Return Me.aQ1813Field
            End Get
            Set
                Me.aQ1813Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AM5482() As String
            Get
                Return Me.aM5482Field
            End Get
            Set
                Me.aM5482Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AQ6219() As String
            Get
                Return Me.aQ6219Field
            End Get
            Set
                Me.aQ6219Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>
        Public Property AR1403() As String
            Get
                Return Me.aR1403Field
            End Get
            Set
                ' AR1403 is declared last, so its element is written last; a property added below
                ' it becomes a new final element, while one inserted higher up changes the element
                ' order of every written document.
                Me.aR1403Field = value
            End Set
        End Property
    End Class
End Namespace
