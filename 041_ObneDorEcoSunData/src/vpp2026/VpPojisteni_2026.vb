' Defines the XmlSerializer model for a document whose root element is vpp. Every class here sets
' the same XML namespace through its XmlType attribute, so nested elements are written
' namespace-qualified. VPPType is the root; its zamestnavatel block holds IdentifikaciaType, which
' wraps the single choice element of identifikatorType. Each new VPPType starts with a preset
' schemaLocation attribute value from its constructor. All other properties are plain field
' wrappers with no validation.
Namespace vpp2026


<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026")> _
<System.Xml.Serialization.XmlRootAttribute("vpp", [Namespace]:="http://socpoist.sk/xsd/vpp2026", IsNullable:=False)> _
Partial Public Class VPPType

    Private typDocField As VPPTypeTypDoc

    Private cisloVykazuField As String

    Private obdobieVyplPrijmovField As String

    Private typVykazuField As VPPTypeTypVykazu

    Private zamestnavatelField As ZamestnavatelType

    Private poistneField As PoistneUhrnType

    Private fOsobaField As FOsobaType

    Private vystavenieField As VystavenieType

    Private prilohaField As PrilohaType

    ''' <summary>
    ''' The constructor runs for caller-created and deserialized instances alike. On reading,
    ''' XmlSerializer replaces this value with the document's own schemaLocation attribute if
    ''' present; otherwise the preset value stays.
    ''' </summary>
    Public Sub New()
        SchemaLocation = "http://socpoist.sk/xsd/vpp2026 VPP-v2026.xsd"
    End Sub

    ''' <summary>
    ''' Auto-implemented property written as the schemaLocation attribute in the XML Schema instance
    ''' namespace. Setting it to Nothing omits the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="schemaLocation", [Namespace]:="http://www.w3.org/2001/XMLSchema-instance")> _
    Public Property SchemaLocation As String

    Public Property typDoc() As VPPTypeTypDoc
        Get
            Return Me.typDocField
        End Get
        Set(value As VPPTypeTypDoc)
            Me.typDocField = value
        End Set
    End Property

    Public Property cisloVykazu() As String
        Get
            Return Me.cisloVykazuField
        End Get
        Set(value As String)
            Me.cisloVykazuField = value
        End Set
    End Property

    Public Property obdobieVyplPrijmov() As String
        Get
            Return Me.obdobieVyplPrijmovField
        End Get
        Set(value As String)
            Me.obdobieVyplPrijmovField = value
        End Set
    End Property

    Public Property typVykazu() As VPPTypeTypVykazu
        Get
            Return Me.typVykazuField
        End Get
        Set(value As VPPTypeTypVykazu)
            Me.typVykazuField = value
        End Set
    End Property

    Public Property zamestnavatel() As ZamestnavatelType
        Get
            Return Me.zamestnavatelField
        End Get
        Set(value As ZamestnavatelType)
            Me.zamestnavatelField = value
        End Set
    End Property

    Public Property poistne() As PoistneUhrnType
        Get
            Return Me.poistneField
        End Get
        Set(value As PoistneUhrnType)
            Me.poistneField = value
        End Set
    End Property

    Public Property fOsoba() As FOsobaType
        Get
            Return Me.fOsobaField
        End Get
        Set(value As FOsobaType)
            Me.fOsobaField = value
        End Set
    End Property

    Public Property vystavenie() As VystavenieType
        Get
            Return Me.vystavenieField
        End Get
        Set(value As VystavenieType)
            Me.vystavenieField = value
        End Set
    End Property

    Public Property priloha() As PrilohaType
        Get
            Return Me.prilohaField
        End Get
        Set(value As PrilohaType)
            Me.prilohaField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026")> _
Partial Public Class ZamestnavatelType

    ''' <summary>
    ''' ZamestnavatelType here is a different class from zamestnavatelType in dvepercenta; the
    ''' separate namespaces keep the two apart. This one holds only identifikacia and ucet.
    ''' </summary>
    Private identifikaciaField As IdentifikaciaType

    Private ucetField As UcetType

    Public Property identifikacia() As IdentifikaciaType
        Get
            Return Me.identifikaciaField
        End Get
        Set(value As IdentifikaciaType)
            Me.identifikaciaField = value
        End Set
    End Property

    Public Property ucet() As UcetType
        Get
            Return Me.ucetField
        End Get
        Set(value As UcetType)
            Me.ucetField = value
        End Set
    End Property

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026")> _
Partial Public Class IdentifikaciaType

    Private variabilnySymbolField As String

    ''' <summary>
    ''' identifikator wraps a single choice value; identifikatorType decides which element name it
    ''' gets.
    ''' </summary>
    Private identifikatorField As identifikatorType

    Private nazovField As String

    ''' <summary>
    ''' tel and mail are plain strings with no format check. A Nothing value omits the element.
    ''' </summary>
    Private telField As String

    Private mailField As String

    Public Property variabilnySymbol() As String
        Get
            Return Me.variabilnySymbolField
        End Get
        Set(value As String)
            Me.variabilnySymbolField = value
        End Set
    End Property

    Public Property identifikator() As identifikatorType
        Get
            Return Me.identifikatorField
        End Get
        Set(value As identifikatorType)
            Me.identifikatorField = value
        End Set
    End Property

    Public Property nazov() As String
        Get
            Return Me.nazovField
        End Get
        Set(value As String)
            Me.nazovField = value
        End Set
    End Property

    Public Property tel() As String
        Get
            Return Me.telField
        End Get
        Set(value As String)
            Me.telField = value
        End Set
    End Property

    Public Property mail() As String
        Get
            Return Me.mailField
        End Get
        Set(value As String)
            Me.mailField = value
        End Set
    End Property

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0")> _
<System.SerializableAttribute()> _
<System.Diagnostics.DebuggerStepThroughAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026")> _
Partial Public Class identifikatorType

    ''' <summary>
    ''' Holds the text of whichever single element is chosen. The element name is not stored here
    ''' but in itemElementNameField.
    ''' </summary>
    Private itemField As String

    Private itemElementNameField As ItemChoiceType

    ''' <summary>
    ''' The three XmlElement attributes together with XmlChoiceIdentifier make Item a choice,
    ''' written under the name selected by ItemElementName. For example, ItemElementName set to ico
    ''' with Item 123 gives an ico element containing 123. On reading, whichever of dic, ico or rc
    ''' is present fills Item and sets ItemElementName to match. The serializer requires the
    ''' enumeration value to correspond to an element name, so ItemElementName has to be set
    ''' together with Item.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("dic", GetType(String)), _
    System.Xml.Serialization.XmlElementAttribute("ico", GetType(String)), _
    System.Xml.Serialization.XmlElementAttribute("rc", GetType(String)), _
    System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemElementName")> _
    Public Property Item() As String
        Get
            Return Me.itemField
        End Get
        Set(value As String)
            Me.itemField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the selector from being written as an element of its own; it serves only to
    ''' choose the element name for Item above.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemElementName() As ItemChoiceType
        Get
            Return Me.itemElementNameField
        End Get
        Set(value As ItemChoiceType)
            Me.itemElementNameField = value
        End Set
    End Property

End Class


End Namespace
