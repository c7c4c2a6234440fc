' Maps the questionnaire document for XmlSerializer with typed modules: a header of addCode,
' identifier and reportingUnitCode strings, then period, then a section whose five module children
' are each bound to their own class. Reading goes from the root to the section, then to each
' module object, then to its string properties. Writing follows the same path, emitting elements
' in property declaration order and skipping any property left Nothing. Every element is declared
' unqualified and the root namespace is empty, so documents carry no namespace. Module00002Data is
' the only module class defined here.
Imports System.Xml.Serialization

Namespace SelneRix.Win.Pam
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
    Public Class questionnaire

        ''' <summary>
        ''' Items(i) goes under the element named by ItemsElementName(i), so both arrays need the
        ''' same length and must change together. Period and the section, by contrast, are single
        ''' elements.
        ''' </summary>
        Private itemsField() As String

        Private itemsElementNameField() As ItemsChoiceType

        Private periodField As period_4

        Private section_SE016575Field As questionnaireSection_SE016575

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
                ' The serializer does not write this array as an element of its own. It only tells
                ' the serializer which name each Items entry uses, and it is filled from the names
                ' met on reading.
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
                ' Written after every Items entry and before section_SE016575, following
                ' declaration order.
                Return Me.periodField
            End Get
            Set
                Me.periodField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property section_SE016575() As questionnaireSection_SE016575
            Get
                Return Me.section_SE016575Field
            End Get
            Set
                Me.section_SE016575Field = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
    Public Class questionnaireSection_SE016575

        ''' <summary>
        ''' The properties list module_00002 before module_00143, the reverse of the PracaB204_2026
        ''' section class, so the same questionnaire written through the two classes puts those
        ''' modules in different orders.
        ''' </summary>
        Private module_00002Field As Module00002Data

        Private module_00143Field As Module00143Data

        Private module_MO100307Field As ModuleMO100307Data

        Private module_MO100340Field As ModuleMO100340Data

        Private module_MO100387Field As ModuleMO100387Data

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property module_00002() As Module00002Data
            Get
                ' Returns the held Module00002Data instance itself, so changes made through the
                ' returned object show up in this section.
                Return Me.module_00002Field
            End Get
            Set
                ' Setting Nothing drops the module_00002 element from the next written document.
                Me.module_00002Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property module_00143() As Module00143Data
            Get
                Return Me.module_00143Field
            End Get
            Set
                Me.module_00143Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property module_MO100307() As ModuleMO100307Data
            Get
                Return Me.module_MO100307Field
            End Get
            Set
                ' The serializer builds this object from the matching child element, the same way
                ' as for the other module properties.
                Me.module_MO100307Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property module_MO100340() As ModuleMO100340Data
            Get
                Return Me.module_MO100340Field
            End Get
            Set
                Me.module_MO100340Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property module_MO100387() As ModuleMO100387Data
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
    Public Class Module00002Data

        ''' <summary>
        ''' AR1394 and AR1395 reappear as flat properties on PracaB204_2026.module_data, matched
        ''' there by name only.
        ''' </summary>
        Private aR1394Field As String

        Private aR1395Field As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property AR1394() As String
            Get
                ' A missing AR1394 element leaves Nothing here; an empty one gives an empty
                ' string.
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
                ' Stored as given; a Nothing value leaves AR1395 out of the written module_00002
                ' element.
                Me.aR1395Field = value
            End Set
        End Property
    End Class

End Namespace
