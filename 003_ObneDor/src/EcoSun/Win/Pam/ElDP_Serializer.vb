' Maps an electronic form to XML and back with XmlSerializer, and checks the XML against an XSD.
' The nested classes mirror the element tree under the root eform. The employer block holds a
' place of work and a contact person with a name, a phone number and an e-mail address.
' EformSerializer turns an eform into UTF-8 text without a byte order mark, writes it to files and
' reads it back, and hands the text to InformacnaKartaXmlExporter.ValidateXml for the schema
' check. ValidateObject runs Serialize first, so the schema sees exactly the text the file writer
' would produce.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam

    ''' <summary>
    ''' Every class here carries the same type namespace, which keeps child elements in the root's
    ''' namespace; changing it on one class moves that class's child elements into another
    ''' namespace.
    ''' </summary>
    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_MiestoVykonu_PersonData
        ''' <summary>
        ''' XmlSerializer leaves out reference-type properties that are Nothing, so a missing
        ''' PhysicalAddress writes no element rather than an empty one.
        ''' </summary>
        <XmlElement("PhysicalAddress")>
        Public Property PhysicalAddress As eform_Zamestnavatel_MiestoVykonu_PersonData_PhysicalAddress
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_MiestoVykonu
        <XmlElement("PersonData")>
        Public Property PersonData As eform_Zamestnavatel_MiestoVykonu_PersonData

        <XmlElement("DalsieInfo")>
        Public Property DalsieInfo As String
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData_PhysicalPerson_PersonName_Affix
        <XmlElement("Codelist")>
        Public Property Codelist As Codelist_type_1

        ''' <summary>
        ''' Type is a reserved word in Visual Basic, hence the brackets; the XML attribute is still
        ''' named type.
        ''' </summary>
        <XmlAttribute("type")>
        Public Property [type] As String

        <XmlAttribute("position")>
        Public Property position As String
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData_PhysicalPerson_PersonName

        ''' <summary>
        ''' The list is created up front so callers can Add affixes without a null check; an empty
        ''' list writes no Affix elements.
        ''' </summary>
        Public Sub New()
            Affix = New List(Of eform_Zamestnavatel_KontaktnaOsoba_PersonData_PhysicalPerson_PersonName_Affix)()
        End Sub

        ''' <summary>
        ''' XmlElement on a list writes each item as its own Affix element directly inside
        ''' PersonName, with no wrapping element.
        ''' </summary>
        <XmlElement("Affix")>
        Public Property Affix As List(Of eform_Zamestnavatel_KontaktnaOsoba_PersonData_PhysicalPerson_PersonName_Affix)

        <XmlElement("GivenName")>
        Public Property GivenName As String

        <XmlElement("FamilyName")>
        Public Property FamilyName As String
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData_PhysicalPerson
        <XmlElement("PersonName")>
        Public Property PersonName As eform_Zamestnavatel_KontaktnaOsoba_PersonData_PhysicalPerson_PersonName
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData_TelephoneAddress_TelephoneType
        <XmlElement("Codelist")>
        Public Property Codelist As Codelist_type_1
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData_TelephoneAddress_Number
        <XmlElement("FormattedNumber")>
        Public Property FormattedNumber As String
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData_TelephoneAddress
        <XmlElement("TelephoneType")>
        Public Property TelephoneType As eform_Zamestnavatel_KontaktnaOsoba_PersonData_TelephoneAddress_TelephoneType

        <XmlElement("Number")>
        Public Property Number As eform_Zamestnavatel_KontaktnaOsoba_PersonData_TelephoneAddress_Number
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData_ElectronicAddress
        <XmlElement("InternetAddress")>
        Public Property InternetAddress As String
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba_PersonData
        <XmlElement("PhysicalPerson")>
        Public Property PhysicalPerson As eform_Zamestnavatel_KontaktnaOsoba_PersonData_PhysicalPerson

        <XmlElement("TelephoneAddress")>
        Public Property TelephoneAddress As eform_Zamestnavatel_KontaktnaOsoba_PersonData_TelephoneAddress

        <XmlElement("ElectronicAddress")>
        Public Property ElectronicAddress As eform_Zamestnavatel_KontaktnaOsoba_PersonData_ElectronicAddress
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel_KontaktnaOsoba
        <XmlElement("PersonData")>
        Public Property PersonData As eform_Zamestnavatel_KontaktnaOsoba_PersonData
    End Class

    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform_Zamestnavatel
        <XmlElement("FormaVztahu")>
        Public Property FormaVztahu As eform_Zamestnavatel_FormaVztahu

        <XmlElement("Typ")>
        Public Property Typ As eform_Zamestnavatel_Typ

        <XmlElement("PO")>
        Public Property PO As eform_Zamestnavatel_PO

        <XmlElement("FO")>
        Public Property FO As eform_Zamestnavatel_FO

        <XmlElement("MiestoVykonu")>
        Public Property MiestoVykonu As eform_Zamestnavatel_MiestoVykonu

        <XmlElement("KontaktnaOsoba")>
        Public Property KontaktnaOsoba As eform_Zamestnavatel_KontaktnaOsoba
    End Class

    <XmlRoot(ElementName:="eform", [Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    <XmlType([Namespace]:="http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")>
    Public Class eform
        ''' <summary>
        ''' Elements are written in the order these properties are declared, so moving one changes
        ''' the element sequence that the schema validation checks.
        ''' </summary>
        <XmlElement("Technicke_eID")>
        Public Property Technicke_eID As eform_Technicke_eID

        <XmlElement("StopperIE")>
        Public Property StopperIE As String

        <XmlElement("Ziadatel")>
        Public Property Ziadatel As eform_Ziadatel

        <XmlElement("DovodPovoleniaVynimky")>
        Public Property DovodPovoleniaVynimky As eform_DovodPovoleniaVynimky

        <XmlElement("DovodPovoleniaVynimkyText")>
        Public Property DovodPovoleniaVynimkyText As String

        <XmlElement("TypUcelPobytu")>
        Public Property TypUcelPobytu As eform_TypUcelPobytu

        <XmlElement("CisloPovoleniaPobytu")>
        Public Property CisloPovoleniaPobytu As String

        ''' <summary>
        ''' DataType date writes only the calendar part in yyyy-MM-dd form, dropping any time of
        ''' day.
        ''' </summary>
        <XmlElement("DatumPobytu", DataType:="date")>
        Public Property DatumPobytu As Date?

        <XmlElement("PPVztah")>
        Public Property PPVztah As eform_PPVztah

        <XmlElement("Zamestnavatel")>
        Public Property Zamestnavatel As eform_Zamestnavatel

        <XmlElement("StopperDatum")>
        Public Property StopperDatum As String

        <XmlElement("PovoleneOdoslanie")>
        Public Property PovoleneOdoslanie As String
    End Class

    ''' <summary>
    ''' All members are Shared and keep no state; each call builds its own XmlSerializer.
    ''' </summary>
    Public Class EformSerializer

        ' =========================
        '        SERIALIZE
        ' =========================

        Public Shared Function Serialize(obj As eform) As String

            Dim serializer As New XmlSerializer(GetType(eform))

            ' The empty prefix makes the form namespace the document default, so elements carry no
            ' prefix. Passing this set also keeps XmlSerializer from adding its usual xsi and xsd
            ' declarations.
            Dim ns As New XmlSerializerNamespaces()
            ns.Add("", "http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14")


            ' This encoding sets both the encoding named in the XML declaration and the bytes
            ' written, and it is reused below to decode them. Because UTF8Encoding(False) emits no
            ' preamble, the returned string starts with the declaration and not with a stray
            ' U+FEFF.
            Dim settings = New XmlWriterSettings() With {
                .Indent = True,
                .Encoding = New UTF8Encoding(False), ' UTF-8 bez BOM
                .OmitXmlDeclaration = False
            }

            ' The writer must be disposed before ToArray: closing it flushes buffered output into
            ' the stream, and reading the bytes inside the inner Using could give truncated XML.
            Using ms As New MemoryStream()
                Using writer As XmlWriter = XmlWriter.Create(ms, settings)
                    serializer.Serialize(writer, obj, ns)
                End Using

                ' MemoryStream.ToArray still works after the writer has closed the stream, which
                ' is why the bytes are read here, outside the writer's block.
                Return settings.Encoding.GetString(ms.ToArray())
            End Using
        End Function

        ''' <summary>
        ''' Writes the text from Serialize with the same BOM-free UTF-8, so the file bytes match the
        ''' declared encoding.
        ''' </summary>
        Public Shared Sub SerializeToFile(obj As eform, filePath As String)
            Dim xml As String = Serialize(obj)
            File.WriteAllText(filePath, xml, New UTF8Encoding(False))
        End Sub


        ''' <summary>
        ''' Expects a root eform element in the form namespace. Malformed XML or a different root
        ''' makes XmlSerializer throw InvalidOperationException, which reaches the caller unhandled.
        ''' </summary>
        Public Shared Function Deserialize(xml As String) As eform
            Dim serializer As New XmlSerializer(GetType(eform))
            Using reader As New StringReader(xml)
                Return DirectCast(serializer.Deserialize(reader), eform)
            End Using
        End Function

        ''' <summary>
        ''' ReadAllText honours a byte order mark if present and otherwise reads UTF-8, so files
        ''' written by SerializeToFile read back unchanged.
        ''' </summary>
        Public Shared Function DeserializeFromFile(filePath As String) As eform
            Dim xml As String = File.ReadAllText(filePath)
            Return Deserialize(xml)
        End Function


        ' =========================
        '    VALIDATE
        ' =========================

        Public Shared Function ValidateAgainstXsd(xml As String, xsdPath As String, ByRef errors As List(Of String)) As Boolean


            ' errors is replaced by the list that ValidateXml returns, so any list the caller
            ' passed in is discarded rather than appended to.
            errors = InformacnaKartaXmlExporter.ValidateXml(xml, xsdPath)

            ' The XML counts as valid only when no messages came back; for example, one schema
            ' error gives Count 1 and the result False.
            Return errors.Count = 0
        End Function


        Public Shared Function ValidateFileAgainstXsd(xmlFilePath As String, xsdPath As String, ByRef errors As List(Of String)) As Boolean
            Dim xml As String = File.ReadAllText(xmlFilePath)
            Return ValidateAgainstXsd(xml, xsdPath, errors)
        End Function

        ''' <summary>
        ''' Validates the serialized form, so the result reflects element order, omitted Nothing
        ''' values and date formatting exactly as Serialize writes them. A serialization failure
        ''' throws before validation starts.
        ''' </summary>
        Public Shared Function ValidateObject(obj As eform, xsdPath As String, ByRef errors As List(Of String)) As Boolean
            Dim xml As String = Serialize(obj)
            Return ValidateAgainstXsd(xml, xsdPath, errors)
        End Function
    End Class
End Namespace
