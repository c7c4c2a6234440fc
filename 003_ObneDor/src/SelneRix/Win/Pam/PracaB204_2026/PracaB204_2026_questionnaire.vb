' Describes the questionnaire document for XmlSerializer: a header list of addCode, identifier and
' reportingUnitCode strings, then period, then one section of five modules whose contents stay as
' raw XML elements. Items and ItemsElementName work as a pair, filled together on reading and
' walked together on writing. Because the modules are untyped, their children round-trip as they
' are, and none of these classes reads their values.
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.PracaB204_2026
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
    Public Class questionnaire

        ''' <summary>
        ''' Items(i) is written under the element named by ItemsElementName(i), so the two arrays
        ''' need the same length and must be edited together. For example, Items = {"X"} with the
        ''' identifier choice at index 0 writes &lt;identifier&gt;X&lt;/identifier&gt;.
        ''' </summary>
        Private itemsField() As String

        Private itemsElementNameField() As ItemsChoiceType

        Private periodField As period_4

        Private section_SE016575Field As questionnaireSection_SE016575

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("addCode", GetType(String)),  _
         System.Xml.Serialization.XmlElementAttribute("identifier", GetType(String)),  _
         System.Xml.Serialization.XmlElementAttribute("reportingUnitCode", GetType(String)),  _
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
                ' XmlIgnore keeps this array out of the XML; it serves only as the choice
                ' identifier for Items, and reading fills it from the element names it meets.
                Return Me.itemsElementNameField
            End Get
            Set
                Me.itemsElementNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property period() As period_4
            Get
                ' With no attributes, period and section_SE016575 are written under their property
                ' names, after the Items entries.
                Return Me.periodField
            End Get
            Set
                Me.periodField = value
            End Set
        End Property

        '''<remarks/>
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
    Public Class questionnaireSection_SE016575
        ''' <summary>
        ''' On writing, modules follow this declaration order, which differs from the order in
        ''' ObneDor.SelneRix.Win.Pam.questionnaireSection_SE016575.
        ''' </summary>
        Public Property module_00143() As questionnaireSection_SE016575Module_00143

        ''' <summary>
        ''' A module property left Nothing is left out of the written XML altogether.
        ''' </summary>
        Public Property module_00002() As questionnaireSection_SE016575Module_00002

        Public Property module_MO100340() As questionnaireSection_SE016575Module_MO100340

        Public Property module_MO100307() As questionnaireSection_SE016575Module_MO100307

        Public Property module_MO100387() As questionnaireSection_SE016575Module_MO100387
    End Class

    '''<remarks/>
    Public Class questionnaireSection_SE016575Module_00143
        ''' <summary>
        ''' XmlAnyElement gathers every child of module_00143 into this array, whatever its name,
        ''' and writes the children back in the same order. An empty module leaves no entries.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyElementAttribute()>
        Public Property Any() As System.Xml.XmlElement()

    End Class

    '''<remarks/>
    Public Class questionnaireSection_SE016575Module_00002
        ''' <summary>
        ''' Same raw capture as module_00143; only the enclosing element name differs.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyElementAttribute()>
        Public Property Any() As System.Xml.XmlElement()

    End Class

    '''<remarks/>
    Public Class questionnaireSection_SE016575Module_MO100340
        <System.Xml.Serialization.XmlAnyElementAttribute()>
        Public Property Any() As System.Xml.XmlElement()

    End Class

    '''<remarks/>
    Public Class questionnaireSection_SE016575Module_MO100307
        <System.Xml.Serialization.XmlAnyElementAttribute()>
        Public Property Any() As System.Xml.XmlElement()

    End Class

    '''<remarks/>
    Public Class questionnaireSection_SE016575Module_MO100387
        <System.Xml.Serialization.XmlAnyElementAttribute()>
        Public Property Any() As System.Xml.XmlElement()

    End Class

End Namespace
