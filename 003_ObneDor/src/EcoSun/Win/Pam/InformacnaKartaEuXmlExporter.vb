' Builds the XML information card for an EU-citizen employee from a tPamInfoKartaObcanEU record,
' checks it against the version 1.11 XSD, and writes it to a chosen folder. Export drives the
' flow. CreateDocument first runs ValidateSource and throws with every collected message. It then
' assembles the applicant, employment and employer sections through small Create* helpers that
' share CreateCodelist and the Truncate/Normalize text helpers. The finished document is
' serialized to UTF-8 text without a byte order mark, passed to ValidateXml, and saved under a
' name built from the employment number and the employee's name. The builders dereference objects
' that ValidateSource checks for Nothing, so they must only run after that check passes.
Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Schema
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

    ''' <summary>
    ''' Exportér informačnej karty občana EÚ do XML podľa XSD schémy 1.11.
    ''' </summary>
    Partial Public NotInheritable Class InformacnaKartaEuXmlExporter

        ''' <summary>
        ''' Every element is created in this namespace, and AddSchema registers both schema sources
        ''' under it, so the schema's target namespace must match this value.
        ''' </summary>
        Public Const SchemaNamespace As String = "http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_EU.sk.zam/1.11"
        Public Const OfficialSchemaUrl As String = "https://www.slovensko.sk/static/eForm/dataset/00681156.informacna_karta_vznik_pp_obcan_EU.sk.zam/1.11/Content/form.1000169.xsd"

        ''' <summary>
        ''' GetManifestResourceStream returns Nothing when no embedded resource has exactly this
        ''' name; AddSchema reports that as an error instead of throwing.
        ''' </summary>
        Private Const SchemaResourceName As String = "ObneDor.EcoSun.Win.Pam.InformacnaKartaEu_1_11.xsd"

        ''' <summary>
        ''' Codelist identifiers written into CodelistCode elements; each CreateCodelist call pairs
        ''' one of them with an item code and item name.
        ''' </summary>
        Private Const IdentifierTypeCodelist As String = "CL004001"
        Private Const SexCodelist As String = "CL003003"
        Private Const CitizenshipCodelist As String = "1000882"
        Private Const EducationCodelist As String = "1000472"
        Private Const CountryCodelist As String = "CL000086"
        Private Const RegionCodelist As String = "CL000023"
        Private Const CountyCodelist As String = "CL000024"
        Private Const MunicipalityCodelist As String = "CL000025"
        Private Const AddressTypeCodelist As String = "CL010139"
        Private Const OccupationCodelist As String = "SK_ISCO-08_2020"
        Private Const EmploymentFormCodelist As String = "1000839"
        Private Const EmployerTypeCodelist As String = "1002200"
        Private Const TelephoneTypeCodelist As String = "CL004005"

        ''' <summary>
        ''' Three-digit codes compared ordinally against NormalizeCountryCode output, so entries
        ''' must keep their leading zeros; a source code "56" is padded to "056" before the lookup.
        ''' A citizenship outside this set fails ValidateSource.
        ''' </summary>
        Private Shared ReadOnly EuCountryCodes As New HashSet(Of String)(StringComparer.Ordinal) From {
            "056", "100", "196", "191", "203", "208", "233", "246", "250", "372", "380", "440", "428",
            "442", "348", "470", "276", "528", "616", "620", "040", "642", "300", "703", "705", "724",
            "752", "352", "578", "438", "756"
        }

        ''' <summary>
        ''' Every member is Shared, and this private constructor prevents instances.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Vytvorí XML súbor informačnej karty občana EÚ v cieľovom priečinku.
        ''' </summary>
        Public Shared Function Export(ByVal karta As tPamInfoKartaObcanEU, ByVal targetDirectory As String, Optional ByVal xsdPath As String = Nothing) As String
            ' Arguments are checked before any document is built, so a missing folder fails fast
            ' without validating the card.
            If String.IsNullOrWhiteSpace(targetDirectory) Then
                Throw New ArgumentException("Nie je zadaný cieľový priečinok.", NameOf(targetDirectory))
            End If

            If Not Directory.Exists(targetDirectory) Then
                Throw New DirectoryNotFoundException($"Cieľový priečinok neexistuje: {targetDirectory}")
            End If

            ' CreateDocument throws InformacnaKartaXmlExportException on source errors, so
            ' serialization and writing only run for a card that passed ValidateSource.
            Dim xmlDocument As XDocument = CreateDocument(karta)
            Dim xmlContent As String = Serialize(xmlDocument)
            ' Validation receives the same string that is later written to disk, so the checked
            ' text and the saved text cannot differ.
            Dim errors As List(Of String) = ValidateXml(xmlContent, xsdPath)

            ' Schema errors are combined into one text, one message per line, and passed to
            ' Info.Vystraha. The file is written after that call returns, so schema errors alone
            ' do not stop the export.
            If errors.Count > 0 Then
                Dim errorText As String = "XML informačnej karty občana EÚ nie je platné podľa XSD schémy 1.11."

                For Each errorItem As String In errors
                    errorText = errorText & Environment.NewLine & errorItem
                Next

                ObneDor.Fw.Win.Info.Vystraha(errorText)
            End If

            ' File.WriteAllText replaces an existing file with the same name, so exporting the
            ' same card twice overwrites the earlier file.
            Dim targetFile As String = Path.Combine(targetDirectory, CreateFileName(karta))

            ' Written without a byte order mark, matching the encoding Serialize used to produce
            ' the text.
            File.WriteAllText(targetFile, xmlContent, New UTF8Encoding(encoderShouldEmitUTF8Identifier:=False))

            Return targetFile
        End Function

        ''' <summary>
        ''' Vytvorí XDocument podľa XSD schémy informačnej karty občana EÚ.
        ''' </summary>
        Public Shared Function CreateDocument(ByVal karta As tPamInfoKartaObcanEU) As XDocument
            ' ValidateSource gathers every problem it can find, so the exception carries the full
            ' list rather than only the first failure.
            Dim errors As List(Of String) = ValidateSource(karta)

            If errors.Count > 0 Then
                Throw New InformacnaKartaXmlExportException("Informačnú kartu občana EÚ nie je možné exportovať.", errors)
            End If

            ' The string converts implicitly to XNamespace, and the + operator then builds each
            ' qualified element name.
            Dim xmlNamespace As XNamespace = SchemaNamespace
            Dim employee As tPamKmen = karta.PracPomer.Zamestnanec
            ' StopperIE, StopperDatum and PovoleneOdoslanie are always written with the constant
            ' value "1". The sections appear in this fixed order around them.
            Dim eform As New XElement(
                xmlNamespace + "eform",
                New XElement(xmlNamespace + "StopperIE", "1"),
                CreateApplicant(xmlNamespace, karta, employee),
                CreateEmployment(xmlNamespace, karta),
                CreateEmployer(xmlNamespace, karta),
                New XElement(xmlNamespace + "StopperDatum", "1"),
                New XElement(xmlNamespace + "PovoleneOdoslanie", "1"))

            ' A Nothing standalone argument means the declaration carries no standalone attribute.
            Return New XDocument(New XDeclaration("1.0", "utf-8", Nothing), eform)
        End Function

        ''' <summary>
        ''' An explicit xsdPath takes precedence; a path that does not exist adds a message and
        ''' returns False rather than falling back to the embedded schema. With no path, the schema
        ''' is read from the assembly resource.
        ''' </summary>
        Private Shared Function AddSchema(ByVal schemas As XmlSchemaSet, ByVal xsdPath As String, ByVal errors As List(Of String)) As Boolean
            If Not String.IsNullOrWhiteSpace(xsdPath) Then
                If Not File.Exists(xsdPath) Then
                    errors.Add($"XSD schéma neexistuje: {xsdPath}")
                    Return False
                End If

                ' XmlSchemaSet.Add throws if the file's targetNamespace differs from
                ' SchemaNamespace, so a schema for another form version is rejected here.
                schemas.Add(SchemaNamespace, xsdPath)
                Return True
            End If

            Dim assembly As Assembly = GetType(InformacnaKartaEuXmlExporter).Assembly

            Using schemaStream As Stream = assembly.GetManifestResourceStream(SchemaResourceName)
                If schemaStream Is Nothing Then
                    errors.Add("V zostavení chýba vložená XSD schéma informačnej karty občana EÚ 1.11.")
                    Return False
                End If

                ' DtdProcessing.Prohibit makes the reader throw on any DTD. A Nothing XmlResolver
                ' means external references in the embedded schema are not loaded.
                Dim settings As New XmlReaderSettings() With {
                    .DtdProcessing = DtdProcessing.Prohibit,
                    .XmlResolver = Nothing
                }

                Using schemaReader As XmlReader = XmlReader.Create(schemaStream, settings)
                    schemas.Add(SchemaNamespace, schemaReader)
                End Using
            End Using

            Return True
        End Function

        ''' <summary>
        ''' The first four checks return immediately because every later check dereferences karta,
        ''' PracPomer or Zamestnanec. The remaining checks accumulate, so a card missing both the
        ''' first name and the birth date reports both messages.
        ''' </summary>
        Private Shared Function ValidateSource(ByVal karta As tPamInfoKartaObcanEU) As List(Of String)
            Dim errors As New List(Of String)()

            If karta Is Nothing Then
                errors.Add("Nie je vybraná informačná karta.")
                Return errors
            End If

            ' A card flagged as belonging to a third-country national is rejected outright and is
            ' never exported in this format.
            If karta.ObcanTretejKrajiny Then
                errors.Add("Zvolená informačná karta patrí štátnemu príslušníkovi tretej krajiny, nie občanovi EÚ.")
                Return errors
            End If

            If karta.PracPomer Is Nothing Then
                errors.Add("Na informačnej karte nie je zadaný pracovný pomer.")
                Return errors
            End If

            If karta.PracPomer.Zamestnanec Is Nothing Then
                errors.Add("Na pracovnom pomere nie je zadaný zamestnanec.")
                Return errors
            End If

            Dim employee As tPamKmen = karta.PracPomer.Zamestnanec

            AddRequiredTextError(errors, employee.Meno, "Meno zamestnanca")
            AddRequiredTextError(errors, employee.Priezvisko, "Priezvisko zamestnanca")

            ' Any enumPohlavie value other than Muž or Žena, such as an unset one, is an error.
            ' This lets CreateApplicant treat everything that is not Muž as Žena.
            If employee.Pohlavie <> enumPohlavie.Muž AndAlso employee.Pohlavie <> enumPohlavie.Žena Then
                errors.Add("Nie je zadané pohlavie zamestnanca.")
            End If

            If Not HasDate(employee.DatumNarodenia) Then
                errors.Add("Nie je zadaný dátum narodenia zamestnanca.")
            End If

            If employee.StatObcianstvo Is Nothing Then
                errors.Add("Nie je zadané štátne občianstvo zamestnanca.")
            ElseIf Not EuCountryCodes.Contains(NormalizeCountryCode(employee.StatObcianstvo.StatKod)) Then
                errors.Add($"Štátne občianstvo '{employee.StatObcianstvo.Stat}' nie je v číselníku občanov EÚ/EHP/Švajčiarska schémy 1.11.")
            End If

            ' At least one of the three document numbers must be present; CreateApplicant writes
            ' only the ones that are filled in.
            If String.IsNullOrWhiteSpace(employee.CisloIdentifikacnejKarty) AndAlso
               String.IsNullOrWhiteSpace(employee.CisloCestovnehoPasu) AndAlso
               String.IsNullOrWhiteSpace(employee.CisloPobytovehoPreukazu) Then
                errors.Add("Musí byť zadané aspoň jedno číslo dokladu: identifikačná karta, pas alebo pobytový preukaz.")
            End If

            ' Unsupported source codes map to "". For example, "Z" yields an empty code, so it is
            ' reported here rather than being written as an empty codelist item.
            If employee.StatisNajvyssieVzdelanie Is Nothing OrElse String.IsNullOrWhiteSpace(GetEducationCode(employee.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod)) Then
                errors.Add("Nie je zadané podporované najvyššie dosiahnuté vzdelanie zamestnanca.")
            End If

            ' At least one residence is required, and either or both may be present.
            If karta.AdresaPobytuSR Is Nothing AndAlso karta.TrvalyPobytZahranicie Is Nothing Then
                errors.Add("Musí byť zadaná adresa pobytu v SR alebo adresa trvalého pobytu v zahraničí.")
            End If

            If karta.AdresaPobytuSR IsNot Nothing Then
                ' A Slovak residence needs a street, postal code and county. A foreign residence
                ' only needs the postal code beyond the state and municipality.
                ValidateAddress(errors, karta.AdresaPobytuSR, "Adresa pobytu v SR", requireStreet:=True, requirePostalCode:=True, requireCounty:=True)

                ' Runs only when a state is set; a missing state was already reported by
                ' ValidateAddress.
                If karta.AdresaPobytuSR.Stat IsNot Nothing AndAlso NormalizeCountryCode(karta.AdresaPobytuSR.Stat.StatKod) <> "703" Then
                    errors.Add("Adresa pobytu v SR musí mať zadaný štát Slovenská republika (kód 703).")
                End If
            End If

            If karta.TrvalyPobytZahranicie IsNot Nothing Then
                ValidateAddress(errors, karta.TrvalyPobytZahranicie, "Trvalý pobyt v zahraničí", requireStreet:=False, requirePostalCode:=True, requireCounty:=False)
            End If

            If Not HasDate(karta.PracPomer.Zaciatok) Then
                errors.Add("Nie je zadaný deň nástupu do zamestnania.")
            End If

            ' The occupation needs a non-blank code, because CreateEmployment writes Kod as the
            ' codelist item code.
            If karta.PracPomer.StatisISCO08 Is Nothing OrElse String.IsNullOrWhiteSpace(karta.PracPomer.StatisISCO08.Kod) Then
                errors.Add("Nie je zadaná profesia SK ISCO-08.")
            End If

            Dim employer As tOrganizacia = karta.PracPomer.Zamestnavatel

            If employer Is Nothing Then
                errors.Add("Nie je zadaný zamestnávateľ.")
            Else
                AddRequiredTextError(errors, employer.Nazov, "Názov zamestnávateľa")
                AddRequiredTextError(errors, employer.ICO, "IČO zamestnávateľa")

                ' NormalizeIco keeps only digits, so "12 345 678" becomes "12345678" and passes.
                ' An empty IČO produces both the required-field message and this length message.
                Dim normalizedIco As String = NormalizeIco(employer.ICO)

                If normalizedIco.Length <> 6 AndAlso normalizedIco.Length <> 8 Then
                    errors.Add("IČO zamestnávateľa musí obsahovať 6 alebo 8 číslic.")
                End If

                ' The employer's invoicing address is validated as the seat, and
                ' CreateEmployerAddress writes it with the address type for a legal entity's seat.
                ValidateAddress(errors, employer.FakturacnaAdresa, "Sídlo zamestnávateľa", requireStreet:=True, requirePostalCode:=True, requireCounty:=True)
            End If

            ' The place of work is required here, since ValidateAddress reports Nothing as an
            ' error, even though CreateEmployer itself tolerates a missing one.
            ValidateAddress(errors, karta.AdresaMiestaVykonu, "Miesto výkonu práce", requireStreet:=False, requirePostalCode:=False, requireCounty:=True)
            ' The contact person is optional; ValidateContact only checks it when some contact
            ' data is filled in.
            ValidateContact(errors, karta.KontaktnaOsoba)

            Return errors
        End Function

        ''' <summary>
        ''' A Nothing address yields a single message and skips the field checks. The state and
        ''' municipality are always required, and the flags decide whether the county, street and
        ''' postal code are also required.
        ''' </summary>
        Private Shared Sub ValidateAddress(ByVal errors As List(Of String), ByVal address As tAdresa, ByVal caption As String, ByVal requireStreet As Boolean, ByVal requirePostalCode As Boolean, ByVal requireCounty As Boolean)
            If address Is Nothing Then
                errors.Add($"Nie je zadaná položka: {caption}.")
                Return
            End If

            If address.Stat Is Nothing Then
                errors.Add($"{caption}: nie je zadaný štát.")
            ElseIf String.IsNullOrWhiteSpace(NormalizeCountryCode(address.Stat.StatKod)) Then
                errors.Add($"{caption}: štát nemá zadaný trojmiestny číselníkový kód.")
            End If

            AddRequiredTextError(errors, address.Mesto, $"{caption} – obec/mesto")

            If requireCounty Then
                AddRequiredTextError(errors, address.Okres, $"{caption} – okres")
            End If

            If requireStreet Then
                AddRequiredTextError(errors, address.Ulica, $"{caption} – ulica")
            End If

            If requirePostalCode Then
                AddRequiredTextError(errors, address.PSC, $"{caption} – PSČ")
            End If
        End Sub

        ''' <summary>
        ''' Once any contact field is filled in, all of them become required: name, surname, a phone
        ''' and an e-mail. CreateContact dereferences the phone and Mail objects without further
        ''' checks.
        ''' </summary>
        Private Shared Sub ValidateContact(ByVal errors As List(Of String), ByVal contact As tOsoba)
            If contact Is Nothing OrElse Not HasContactData(contact) Then Return

            AddRequiredTextError(errors, contact.Meno, "Kontaktná osoba – meno")
            AddRequiredTextError(errors, contact.Priezvisko, "Kontaktná osoba – priezvisko")

            ' The If operator picks Mobil whenever that object exists, even if its number is
            ' blank; Telefon is only consulted when Mobil is Nothing.
            Dim phone As tKomunikacneCislo = If(contact.Mobil, contact.Telefon)

            If phone Is Nothing OrElse String.IsNullOrWhiteSpace(phone.Cislo) Then
                errors.Add("Kontaktná osoba – nie je zadané telefónne číslo.")
            End If

            If contact.Mail Is Nothing OrElse String.IsNullOrWhiteSpace(contact.Mail.Cislo) Then
                errors.Add("Kontaktná osoba – nie je zadaná e-mailová adresa.")
            End If
        End Sub

        ''' <summary>
        ''' True when any one of the five fields (name, surname, mobile, telephone, e-mail) has
        ''' non-blank content. ValidateContact and CreateContact share this rule, so validation and
        ''' output stay consistent.
        ''' </summary>
        Private Shared Function HasContactData(ByVal contact As tOsoba) As Boolean
            If contact Is Nothing Then Return False

            Return Not String.IsNullOrWhiteSpace(contact.Meno) OrElse
                   Not String.IsNullOrWhiteSpace(contact.Priezvisko) OrElse
                   (contact.Mobil IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(contact.Mobil.Cislo)) OrElse
                   (contact.Telefon IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(contact.Telefon.Cislo)) OrElse
                   (contact.Mail IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(contact.Mail.Cislo))
        End Function

        Private Shared Function CreateApplicant(ByVal ns As XNamespace, ByVal karta As tPamInfoKartaObcanEU, ByVal employee As tPamKmen) As XElement
            ' The identifier type is fixed to item "9". IdentifierValue is omitted when RodneCislo
            ' has no digits; otherwise separators are stripped, so "123456/7890" becomes
            ' "1234567890", capped at 11 characters.
            Dim identifier As New XElement(ns + "ID", New XElement(ns + "IdentifierType", CreateCodelist(ns, IdentifierTypeCodelist, "9", "Rodné číslo")))
            AddOptionalElement(identifier, ns + "IdentifierValue", DigitsOnly(employee.RodneCislo), 11)

            Dim personData As New XElement(
                ns + "PhysicalPerson",
                identifier,
                New XElement(ns + "PersonName",
                    New XElement(ns + "GivenName", Truncate(employee.Meno, 255)),
                    New XElement(ns + "FamilyName", Truncate(employee.Priezvisko, 255))),
                New XElement(ns + "Sex", CreateCodelist(ns, SexCodelist, If(employee.Pohlavie = enumPohlavie.Muž, "1", "2"), If(employee.Pohlavie = enumPohlavie.Muž, "Muž", "Žena"))),
                New XElement(ns + "Birth", New XElement(ns + "DateOfBirth", FormatDate(employee.DatumNarodenia))),
                New XElement(ns + "Citizenship", CreateCodelist(ns, CitizenshipCodelist, NormalizeCountryCode(employee.StatObcianstvo.StatKod), employee.StatObcianstvo.Stat)))

            Dim applicant As New XElement(ns + "Ziadatel", New XElement(ns + "PersonData", personData))

            ' Each document number is added only when it is non-blank, and is trimmed and capped
            ' at 255 characters.
            AddOptionalElement(applicant, ns + "CisloID", employee.CisloIdentifikacnejKarty, 255)
            AddOptionalElement(applicant, ns + "CisloPasu", employee.CisloCestovnehoPasu, 255)
            AddOptionalElement(applicant, ns + "CisloPP", employee.CisloPobytovehoPreukazu, 255)

            ' StatisNajvyssieVzdelanie is dereferenced without a check; ValidateSource guarantees
            ' it is set and that its code maps to a supported value.
            applicant.Add(New XElement(ns + "Vzdelanie", CreateCodelist(ns, EducationCodelist, GetEducationCode(employee.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod), employee.StatisNajvyssieVzdelanie.NajvyssieVzdelanie)))

            If karta.AdresaPobytuSR IsNot Nothing Then
                applicant.Add(CreateSlovakResidence(ns, karta.AdresaPobytuSR))
            End If

            If karta.TrvalyPobytZahranicie IsNot Nothing Then
                applicant.Add(CreateForeignResidence(ns, karta.TrvalyPobytZahranicie))
            End If

            Return applicant
        End Function

        ''' <summary>
        ''' The street is written unconditionally because validation requires it for this address.
        ''' The postal code keeps only digits and the first five of them, so "811 01" becomes
        ''' "81101". The address type is fixed to item "200001".
        ''' </summary>
        Private Shared Function CreateSlovakResidence(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            Dim physicalAddress As New XElement(
                ns + "PhysicalAddress",
                CreateCountry(ns, address),
                CreateOptionalRegion(ns, address),
                CreateOptionalCounty(ns, address),
                CreateMunicipality(ns, address),
                New XElement(ns + "StreetName", Truncate(address.Ulica, 100)))

            ' The Supisne number keeps only its digits and is omitted when none remain.
            AddOptionalElement(physicalAddress, ns + "PropertyRegistrationNumber", DigitsOnly(address.Supisne), 10)
            AddOptionalElement(physicalAddress, ns + "BuildingNumber", address.Orientacne, 20)

            physicalAddress.Add(New XElement(ns + "DeliveryAddress",
                New XElement(ns + "PostalCode", Truncate(DigitsOnly(address.PSC), 5))))

            physicalAddress.Add(CreateAddressType(ns, "200001", "Kontaktná adresa"))

            Return New XElement(
                ns + "PobytVSR",
                New XElement(ns + "Priznak", "true"),
                New XElement(ns + "PersonData", physicalAddress))
        End Function

        ''' <summary>
        ''' Unlike the Slovak residence, the street is optional here. The postal code keeps up to
        ''' eight digits.
        ''' </summary>
        Private Shared Function CreateForeignResidence(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            Dim physicalAddress As New XElement(
                ns + "PhysicalAddress",
                CreateCountry(ns, address),
                CreateOptionalRegion(ns, address),
                CreateOptionalCounty(ns, address),
                CreateMunicipality(ns, address))

            AddOptionalElement(physicalAddress, ns + "StreetName", address.Ulica, 100)
            AddOptionalElement(physicalAddress, ns + "BuildingNumber", address.Orientacne, 20)

            Dim postalCode As String = DigitsOnly(address.PSC)

            ' A postal code with no digits (for example "ABC") passes validation as non-blank, but
            ' becomes "" here, so the DeliveryAddress element is omitted.
            If Not String.IsNullOrWhiteSpace(postalCode) Then
                physicalAddress.Add(New XElement(ns + "DeliveryAddress",
                    New XElement(ns + "PostalCode", Truncate(postalCode, 8))))
            End If

            physicalAddress.Add(CreateAddressType(ns, "100001", "Trvalý pobyt"))

            Return New XElement(
                ns + "TPVZ",
                New XElement(ns + "Priznak", "true"),
                New XElement(ns + "PersonData", physicalAddress))
        End Function

        Private Shared Function CreateEmployment(ByVal ns As XNamespace, ByVal karta As tPamInfoKartaObcanEU) As XElement
            ' The start date is always written; ValidateSource ensures it is not Date.MinValue.
            Dim employmentRelationship As New XElement(ns + "PPVztah", New XElement(ns + "Od", FormatDate(karta.PracPomer.Zaciatok)))

            ' The end date is optional; an unset PredpokladanyKoniec (Date.MinValue) leaves out
            ' the Do element.
            If HasDate(karta.PredpokladanyKoniec) Then
                employmentRelationship.Add(New XElement(ns + "Do", FormatDate(karta.PredpokladanyKoniec)))
            End If

            employmentRelationship.Add(New XElement(ns + "Occupation", CreateCodelist(ns, OccupationCodelist, karta.PracPomer.StatisISCO08.Kod, karta.PracPomer.StatisISCO08.Popis)))

            AddOptionalElement(employmentRelationship, ns + "ProfesiaText", karta.ProfesiaText, 255)

            Return employmentRelationship
        End Function

        Private Shared Function CreateEmployer(ByVal ns As XNamespace, ByVal karta As tPamInfoKartaObcanEU) As XElement
            Dim employer As tOrganizacia = karta.PracPomer.Zamestnavatel
            ' Only employment type "009" is treated as an agreement and written as form "20". Any
            ' other value, or a missing DruhZamestnania, becomes form "10" with the
            ' employment-contract name.
            Dim isAgreement As Boolean = karta.PracPomer.DruhZamestnania IsNot Nothing AndAlso karta.PracPomer.DruhZamestnania.DruhZamestnania = "009"
            Dim employmentFormCode As String = If(isAgreement, "20", "10")
            Dim employmentFormName As String = If(isAgreement, "Dohoda o práci vykonávanej mimo pracovného pomeru", "Pracovná zmluva")

            ' The employer is always written as a legal entity: type "PO", identifier type item
            ' "7", and the normalized IČO as the value.
            Dim employerPerson As New XElement(
                ns + "PersonData",
                New XElement(ns + "CorporateBody",
                    New XElement(ns + "CorporateBodyFullName", Truncate(employer.Nazov, 255))),
                CreateEmployerAddress(ns, employer.FakturacnaAdresa),
                New XElement(
                    ns + "ID",
                    New XElement(ns + "IdentifierType", CreateCodelist(ns, IdentifierTypeCodelist, "7", "IČO (Identifikačné číslo organizácie)")),
                    New XElement(ns + "IdentifierValue", NormalizeIco(employer.ICO))))

            Dim employerElement As New XElement(
                ns + "Zamestnavatel",
                New XElement(ns + "FormaVztahu", CreateCodelist(ns, EmploymentFormCodelist, employmentFormCode, employmentFormName)),
                New XElement(ns + "Typ", CreateCodelist(ns, EmployerTypeCodelist, "PO", "Právnická osoba")),
                New XElement(ns + "PO", employerPerson))

            ' The workplace element is added only when an address exists, although ValidateSource
            ' has already required one.
            If karta.AdresaMiestaVykonu IsNot Nothing Then
                employerElement.Add(CreateWorkplace(ns, karta.AdresaMiestaVykonu, karta.DoplnenieMiestaVykonu))
            End If

            ' CreateContact returns Nothing when no contact data is filled in, and the contact
            ' element is then left out.
            Dim contact As XElement = CreateContact(ns, karta.KontaktnaOsoba)

            If contact IsNot Nothing Then
                employerElement.Add(contact)
            End If

            Return employerElement
        End Function

        ''' <summary>
        ''' In this address the region is appended after the municipality, whereas in the residence
        ''' and workplace addresses it follows the country. The county is written through the
        ''' codelist form instead of as free text.
        ''' </summary>
        Private Shared Function CreateEmployerAddress(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            Dim physicalAddress As New XElement(
                ns + "PhysicalAddress",
                CreateCountry(ns, address),
                CreateRequiredCounty(ns, address),
                CreateMunicipality(ns, address))

            If Not String.IsNullOrWhiteSpace(address.Kraj) Then
                physicalAddress.Add(New XElement(ns + "Region", New XElement(ns + "NonCodelistData", Truncate(address.Kraj, 100))))
            End If

            physicalAddress.Add(New XElement(ns + "StreetName", Truncate(address.Ulica, 100)))

            AddOptionalElement(physicalAddress, ns + "PropertyRegistrationNumber", DigitsOnly(address.Supisne), 10)
            AddOptionalElement(physicalAddress, ns + "BuildingNumber", address.Orientacne, 20)

            physicalAddress.Add(New XElement(ns + "DeliveryAddress",
                New XElement(ns + "PostalCode", Truncate(RemoveWhitespace(address.PSC), 10))))

            physicalAddress.Add(CreateAddressType(ns, "100101", "Sídlo právnickej osoby"))

            Return physicalAddress
        End Function

        ''' <summary>
        ''' The street, Supisne number, building number and postal code are each optional. Extra
        ''' workplace information is added after the address when it is non-blank.
        ''' </summary>
        Private Shared Function CreateWorkplace(ByVal ns As XNamespace, ByVal address As tAdresa, ByVal additionalInformation As String) As XElement
            Dim physicalAddress As New XElement(
                ns + "PhysicalAddress",
                CreateCountry(ns, address),
                CreateOptionalRegion(ns, address),
                CreateRequiredCounty(ns, address),
                CreateMunicipality(ns, address))

            AddOptionalElement(physicalAddress, ns + "StreetName", address.Ulica, 100)
            AddOptionalElement(physicalAddress, ns + "PropertyRegistrationNumber", DigitsOnly(address.Supisne), 10)
            AddOptionalElement(physicalAddress, ns + "BuildingNumber", address.Orientacne, 20)

            If Not String.IsNullOrWhiteSpace(address.PSC) Then
                physicalAddress.Add(New XElement(ns + "DeliveryAddress",
                    New XElement(ns + "PostalCode", Truncate(RemoveWhitespace(address.PSC), 10))))
            End If

            physicalAddress.Add(CreateAddressType(ns, "100104", "Adresa miesta výkonu odbornej činnosti"))

            Dim workplace As New XElement(ns + "MiestoVykonu", New XElement(ns + "PersonData", physicalAddress))

            AddOptionalElement(workplace, ns + "DalsieInfo", additionalInformation, 255)

            Return workplace
        End Function

        ''' <summary>
        ''' The phone and Mail objects are dereferenced directly, so this must only run after
        ''' ValidateContact has passed. The telephone type is always item "2", even when the number
        ''' came from Telefon.
        ''' </summary>
        Private Shared Function CreateContact(ByVal ns As XNamespace, ByVal contact As tOsoba) As XElement
            If contact Is Nothing OrElse Not HasContactData(contact) Then Return Nothing

            Dim phone As tKomunikacneCislo = If(contact.Mobil, contact.Telefon)

            Return New XElement(
                ns + "KontaktnaOsoba",
                New XElement(
                    ns + "PersonData",
                    New XElement(ns + "PhysicalPerson",
                        New XElement(ns + "PersonName",
                            New XElement(ns + "GivenName", Truncate(contact.Meno, 255)),
                            New XElement(ns + "FamilyName", Truncate(contact.Priezvisko, 255)))),
                    New XElement(ns + "TelephoneAddress",
                        New XElement(ns + "TelephoneType", CreateCodelist(ns, TelephoneTypeCodelist, "2", "Mobil")),
                        New XElement(ns + "Number", New XElement(ns + "FormattedNumber", NormalizePhone(phone.Cislo)))),
                    New XElement(ns + "ElectronicAddress",
                        New XElement(ns + "InternetAddress", Truncate(contact.Mail.Cislo, 250)))))
        End Function

        Private Shared Function CreateCountry(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            ' address.Stat must not be Nothing; ValidateAddress reports a missing state before any
            ' builder runs.
            Return New XElement(ns + "Country", CreateCodelist(ns, CountryCodelist, NormalizeCountryCode(address.Stat.StatKod), address.Stat.Stat))
        End Function

        Private Shared Function CreateOptionalRegion(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            ' Returning Nothing lets callers pass the result straight into an XElement
            ' constructor, because XElement skips Nothing content and the element is simply
            ' absent.
            If String.IsNullOrWhiteSpace(address.Kraj) Then Return Nothing

            Return New XElement(ns + "Region", New XElement(ns + "NonCodelistData", Truncate(address.Kraj, 100)))
        End Function

        Private Shared Function CreateOptionalCounty(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            If String.IsNullOrWhiteSpace(address.Okres) Then Return Nothing

            Return New XElement(ns + "County", New XElement(ns + "NonCodelistData", Truncate(address.Okres, 100)))
        End Function

        Private Shared Function CreateRequiredCounty(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            ' The county name is used as both the item code and the item name, each trimmed and
            ' capped at 100 characters.
            Return New XElement(ns + "County", CreateCodelist(ns, CountyCodelist, Truncate(address.Okres, 100), Truncate(address.Okres, 100)))
        End Function

        Private Shared Function CreateMunicipality(ByVal ns As XNamespace, ByVal address As tAdresa) As XElement
            Return New XElement(ns + "Municipality", New XElement(ns + "NonCodelistData", Truncate(address.Mesto, 100)))
        End Function

        Private Shared Function CreateAddressType(ByVal ns As XNamespace, ByVal itemCode As String, ByVal itemName As String) As XElement
            Return New XElement(ns + "AddressType", New XElement(ns + "AddressClass", CreateCodelist(ns, AddressTypeCodelist, itemCode, itemName)))
        End Function

        ''' <summary>
        ''' Nothing for the item code or name becomes an empty element, not a missing one. ItemName
        ''' always carries Language="sk".
        ''' </summary>
        Private Shared Function CreateCodelist(ByVal ns As XNamespace, ByVal codelistCode As String, ByVal itemCode As String, ByVal itemName As String) As XElement
            Return New XElement(
                ns + "Codelist",
                New XElement(ns + "CodelistCode", codelistCode),
                New XElement(ns + "CodelistItem",
                    New XElement(ns + "ItemCode", If(itemCode, String.Empty)),
                    New XElement(ns + "ItemName", New XAttribute("Language", "sk"), If(itemName, String.Empty))))
        End Function

        Private Shared Function GetEducationCode(ByVal sourceCode As String) As String
            ' Preklad existujúceho číselníka NajvyssieVzdelanie na číselníkovú schému XSD 1.11.
            Select Case (If(sourceCode, String.Empty)).Trim().ToUpperInvariant()
                Case "A" : Return "10"
                Case "B" : Return "11"
                Case "D" : Return "12"
                Case "C" : Return "13"
                Case "E", "G" : Return "14"
                Case "F" : Return "15"
                Case "H" : Return "16"
                Case "I" : Return "17"
                Case "J" : Return "18"
                Case "K" : Return "19"
                Case Else : Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' The writer is disposed before the stream is read, so all buffered output is flushed into
        ''' the array. The text is decoded with the same BOM-less UTF-8 encoding, so it starts
        ''' directly with the XML declaration.
        ''' </summary>
        Private Shared Function Serialize(ByVal document As XDocument) As String
            Dim settings As New XmlWriterSettings() With {
                .Encoding = New UTF8Encoding(encoderShouldEmitUTF8Identifier:=False),
                .Indent = True,
                .OmitXmlDeclaration = False,
                .NewLineChars = Environment.NewLine
            }

            Using stream As New MemoryStream()
                Using writer As XmlWriter = XmlWriter.Create(stream, settings)
                    document.Save(writer)
                End Using

                Return settings.Encoding.GetString(stream.ToArray())
            End Using
        End Function

        Private Shared Function CreateFileName(ByVal karta As tPamInfoKartaObcanEU) As String
            Dim employee As tPamKmen = karta.PracPomer.Zamestnanec
            ' For example, employment number 15, surname "X/Y" and first name "Z" give
            ' "IK_VznikPP_EU_15_X/Y_Z.xml". The loop below turns this into
            ' "IK_VznikPP_EU_15_X_Y_Z.xml".
            Dim fileName As String = String.Format(CultureInfo.InvariantCulture, "IK_VznikPP_EU_{0}_{1}_{2}.xml", karta.PracPomer.Cislo, employee.Priezvisko, employee.Meno)

            ' Every character that Path.GetInvalidFileNameChars reports for the current platform
            ' is replaced with "_". This keeps the name from being split into folders or rejected
            ' by File.WriteAllText.
            For Each invalidChar As Char In Path.GetInvalidFileNameChars()
                fileName = fileName.Replace(invalidChar, "_"c)
            Next

            Return fileName
        End Function

        Private Shared Function FormatSchemaError(ByVal e As ValidationEventArgs) As String
            ' A position prefix is added only when the exception reports a line number above zero;
            ' otherwise only the message is returned.
            If e.Exception IsNot Nothing AndAlso e.Exception.LineNumber > 0 Then
                Return String.Format(CultureInfo.InvariantCulture, "Riadok {0}, pozícia {1}: {2}", e.Exception.LineNumber, e.Exception.LinePosition, e.Message)
            End If

            Return e.Message
        End Function

        Private Shared Function FormatDate(ByVal value As Date) As String
            ' The invariant culture keeps the output in the Gregorian yyyy-MM-dd form regardless
            ' of the user's regional settings.
            Return value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        End Function

        Private Shared Function HasDate(ByVal value As Date) As Boolean
            ' Date.MinValue stands for a date that was never entered, both in validation and when
            ' deciding whether optional dates are written.
            Return value <> Date.MinValue
        End Function

        Private Shared Sub AddRequiredTextError(ByVal errors As List(Of String), ByVal value As String, ByVal caption As String)
            ' Blank and whitespace-only values count as missing, and the message format matches
            ' the one ValidateAddress uses for a missing address.
            If String.IsNullOrWhiteSpace(value) Then
                errors.Add($"Nie je zadaná položka: {caption}.")
            End If
        End Sub

        Private Shared Sub AddOptionalElement(ByVal parent As XElement, ByVal name As XName, ByVal value As String, ByVal maximumLength As Integer)
            ' Blank values produce no element at all. Other values are trimmed and capped at
            ' maximumLength by Truncate.
            If Not String.IsNullOrWhiteSpace(value) Then
                parent.Add(New XElement(name, Truncate(value, maximumLength)))
            End If
        End Sub

        Private Shared Function NormalizeCountryCode(ByVal value As String) As String
            ' Only digits are kept, and codes of one or two digits are left-padded to three: "7"
            ' becomes "007" and "56" becomes "056". A value with no digits stays "" and is not
            ' padded.
            Dim result As String = DigitsOnly(value)

            If result.Length > 0 AndAlso result.Length < 3 Then
                result = result.PadLeft(3, "0"c)
            End If

            Return Truncate(result, 3)
        End Function

        Private Shared Function NormalizeIco(ByVal value As String) As String
            ' Separators are dropped and at most eight digits are kept, so "12 345 678" becomes
            ' "12345678".
            Return Truncate(DigitsOnly(value), 8)
        End Function

        Private Shared Function NormalizePhone(ByVal value As String) As String
            ' Everything except digits and "+" is removed. Numbers starting with "+" or "00" are
            ' treated as international and only capped at 20 characters.
            Dim result As String = Regex.Replace(If(value, String.Empty), "[^0-9+]", String.Empty)

            If result.StartsWith("00", StringComparison.Ordinal) OrElse result.StartsWith("+", StringComparison.Ordinal) Then
                Return Truncate(result, 20)
            End If

            ' For domestic numbers a leading zero is dropped before "+421" is prepended, so "0905
            ' 123 456" becomes "+421905123456".
            If result.StartsWith("0", StringComparison.Ordinal) Then
                result = result.Substring(1)
            End If

            Return Truncate("+421" & result, 20)
        End Function

        Private Shared Function DigitsOnly(ByVal value As String) As String
            ' Nothing becomes "", so callers can pass unset fields without checking them first.
            Return Regex.Replace(If(value, String.Empty), "\D", String.Empty)
        End Function

        Private Shared Function RemoveWhitespace(ByVal value As String) As String
            ' Removes all whitespace, including spaces inside the value, so "811 01" becomes
            ' "81101".
            Return Regex.Replace(If(value, String.Empty), "\s", String.Empty)
        End Function

        Private Shared Function Truncate(ByVal value As String, ByVal maximumLength As Integer) As String
            ' The value is trimmed before its length is measured, so surrounding spaces do not
            ' count toward the limit, and Nothing becomes "".
            Dim result As String = If(value, String.Empty).Trim()

            If result.Length > maximumLength Then
                Return result.Substring(0, maximumLength)
            End If

            Return result
        End Function

    End Class

End Namespace
