' Classes that map a submission document to XML: the root spELDPZec holds an employer, an array of
' eldpZec records, a send-date string and a contact person. Each property reads and writes a
' private backing field, and ZamestnavatelType nests the employer's identification and
' correspondence address.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization
Namespace EcoSun.Win.Pam.eldp2015
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these plain accessors.
    ''' </summary>
    <Serializable()>
    <DesignerCategory("code")>
    <XmlType([Namespace]:="http://socpoist.sk/xsd/eldpzec")>
    <XmlRoot("spELDPZec", [Namespace]:="http://socpoist.sk/xsd/eldpzec", IsNullable:=False)>
    <DebuggerStepThrough>
    Public Class spELDPZecType

        Private zamestnavatelField As ZamestnavatelType

        Private zoznamELDPZecField() As ELDPZecType

        Private datOdoslaniaField As String

        Private kontaktField As KontaktOsobaType


        ''' <summary>
        ''' Every new instance gets a schemaLocation, so serialized output names the XSD file for
        ''' its namespace. XmlSerializer also runs this constructor when reading, and a
        ''' schemaLocation in the input then overwrites this value.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            SchemaLocation = "http://socpoist.sk/xsd/eldpzec ELDP-v2015_1.3.xsd"
        End Sub


        ''' <summary>
        ''' Putting the attribute in the XMLSchema-instance namespace writes it as
        ''' xsi:schemaLocation, which validators read as a hint for locating the schema.
        ''' </summary>
        <XmlAttribute("schemaLocation", [Namespace]:="http://www.w3.org/2001/XMLSchema-instance")>
        Public Property SchemaLocation As String

        Public Property zamestnavatel() As ZamestnavatelType
            Get
                Return Me.zamestnavatelField
            End Get
            Set(value As ZamestnavatelType)
                Me.zamestnavatelField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as a zoznamELDPZec wrapper element holding one eldpZec child per array item.
        ''' </summary>
        <XmlArrayItem("eldpZec", IsNullable:=False)>
        Public Property zoznamELDPZec() As ELDPZecType()
            Get
                Return Me.zoznamELDPZecField
            End Get
            Set(value As ELDPZecType())
                Me.zoznamELDPZecField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so the date text goes out exactly as the caller formatted it.
        ''' </summary>
        Public Property datOdoslania() As String
            Get
                Return Me.datOdoslaniaField
            End Get
            Set(value As String)
                Me.datOdoslaniaField = value
            End Set
        End Property

        Public Property kontakt() As KontaktOsobaType
            Get
                Return Me.kontaktField
            End Get
            Set(value As KontaktOsobaType)
                Me.kontaktField = value
            End Set
        End Property

    End Class


    <Serializable(), DesignerCategory("code"), XmlType([Namespace]:="http://socpoist.sk/xsd/eldpzec"), GeneratedCode("xsd", "4.6.1590.0"), DebuggerStepThrough()>
    Public Class ZamestnavatelType


        Private identifikaciaField As IdentifikaciaZamestnavatelaType

        Private korAdresaField As AdresaTType


        ''' <summary>
        ''' identifikacia is written before korAdresa, following declaration order.
        ''' </summary>
        Public Property identifikacia() As IdentifikaciaZamestnavatelaType
            Get
                Return Me.identifikaciaField
            End Get
            Set(value As IdentifikaciaZamestnavatelaType)

                Me.identifikaciaField = value
            End Set
        End Property

        Public Property korAdresa() As AdresaTType
            Get
                Return Me.korAdresaField
            End Get
            Set(value As AdresaTType)

                Me.korAdresaField = value
            End Set
        End Property
    End Class
End Namespace
