' Builds the XML for an information card on the end of employment from a tPamInfoKartaObcanEU
' record, in one of two schema variants: EU citizen or third-country national. A thirdCountry flag
' passed through every builder chooses the namespace, codelists, reason table and element set.
' Export runs the chain: ValidateSource collects every source-data problem and stops document
' creation, the Create* helpers assemble the namespaced tree, Serialize renders it,
' ValidateXmlCore returns schema messages, and the text is written to a file. Schema messages only
' produce a warning, so the file is still written. All members are shared and the lookup tables
' are read-only.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Schema
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public NotInheritable Class InformacnaKartaKoniecXmlExporter
	''' <summary>
	''' Target namespace of the EU variant; CreateDocumentCore puts every element of the tree into
	''' it.
	''' </summary>
	Public Const EuSchemaNamespace As String = "http://schemas.gov.sk/form/00681156.informacna_karta_skoncenie_pp_obcan_EU.sk.zam/1.11"
	Public Const ThirdCountrySchemaNamespace As String = "http://schemas.gov.sk/form/00681156.informacna_karta_skoncenie_pp_obcan_SPTK.sk.zam/1.9"
	''' <summary>
	''' Exposed for callers. The validation path in this class loads the XSD from xsdPath or from an
	''' embedded resource instead.
	''' </summary>
	Public Const EuOfficialSchemaUrl As String = "https://www.slovensko.sk/static/eForm/dataset/00681156.informacna_karta_skoncenie_pp_obcan_EU.sk.zam/1.11/Content/form.1000169.xsd"
	Public Const ThirdCountryOfficialSchemaUrl As String = "https://www.slovensko.sk/static/eForm/dataset/00681156.informacna_karta_skoncenie_pp_obcan_SPTK.sk.zam/1.9/Content/form.1000169.xsd"

	''' <summary>
	''' Manifest resource names that AddSchema reads when no xsdPath is given; if they do not match
	''' the embedded files, AddSchema reports the schema as missing.
	''' </summary>
	Private Const EuSchemaResourceName As String = "ObneDor.EcoSun.Win.Pam.InformacnaKartaKoniecEu_1_11.xsd"
	Private Const ThirdCountrySchemaResourceName As String = "ObneDor.EcoSun.Win.Pam.InformacnaKartaKoniecSptk_1_9.xsd"
	''' <summary>
	''' Codelist identifiers that CreateCodelist writes into CodelistCode, one per coded field.
	''' </summary>
	Private Const IdentifierTypeCodelist As String = "CL004001"
	Private Const SexCodelist As String = "CL003003"
	Private Const EuCitizenshipCodelist As String = "1000882"
	Private Const ThirdCountryCitizenshipCodelist As String = "CL000859"
	Private Const CountryCodelist As String = "CL000086"
	Private Const CountyCodelist As String = "CL000024"
	Private Const EuTerminationReasonCodelist As String = "1001088"
	Private Const ThirdCountryTerminationReasonCodelist As String = "1001185"
	Private Const ResidencePurposeCodelist As String = "1001078"
	Private Const EmployerTypeCodelist As String = "1002200"
	Private Const OccupationCodelist As String = "SK_ISCO-08_2020"
	Private Const AddressTypeCodelist As String = "CL010139"
	Private Const TelephoneTypeCodelist As String = "CL004005"

	''' <summary>
	''' Citizenship codes accepted by the EU variant. ValidateSource looks up NormalizeCountryCode
	''' output here with an ordinal comparison, so entries must be three-digit strings with leading
	''' zeros.
	''' </summary>
	Private Shared ReadOnly EuCountryCodes As New HashSet(Of String)(StringComparer.Ordinal) From {
		"056", "100", "196", "191", "203", "208", "233", "246", "250", "372",
		"380", "440", "428", "442", "348", "470", "276", "528", "616", "620",
		"040", "642", "300", "703", "705", "724", "752", "352", "578", "438",
		"756"
	}

	''' <summary>
	''' Termination reasons of the EU schema. The fallbacks in FindTerminationReason that are not
	''' guarded by thirdCountry rely on 9411, 942103, 942108 and 942199 being present here.
	''' </summary>
	Private Shared ReadOnly EuReasons As TerminationReasonDefinition() = {
		New TerminationReasonDefinition("9411", "uplynutie obdobia"),
		New TerminationReasonDefinition("942103", "zánik činnosti zamestnávateľa"),
		New TerminationReasonDefinition("942108", "predčasné ukončenie pracovného pomeru"),
		New TerminationReasonDefinition("942199", "z iného dôvodu")
	}

	''' <summary>
	''' Third-country reasons: every EU code plus the residence- and law-related ones that
	''' FindTerminationReason reaches only when thirdCountry is True.
	''' </summary>
	Private Shared ReadOnly ThirdCountryReasons As TerminationReasonDefinition() = {
		New TerminationReasonDefinition("9411", "uplynutie obdobia"),
		New TerminationReasonDefinition("942101", "ukončenie prechodného pobytu"),
		New TerminationReasonDefinition("942102", "získanie trvalého pobytu"),
		New TerminationReasonDefinition("942103", "zánik činnosti zamestnávateľa"),
		New TerminationReasonDefinition("942104", "získanie občianstva SR"),
		New TerminationReasonDefinition("942108", "predčasné ukončenie pracovného pomeru"),
		New TerminationReasonDefinition("942119", "zánik na základe zmeny zákona"),
		New TerminationReasonDefinition("942199", "z iného dôvodu")
	}

	''' <summary>
	''' Residence purposes of the third-country variant; FindResidencePurpose matches either the
	''' code or the text, ignoring case, diacritics and punctuation.
	''' </summary>
	Private Shared ReadOnly ResidencePurposes As ResidencePurposeDefinition() = {
		New ResidencePurposeDefinition("1155005", "Prechodný pobyt - výskum a vývoj"),
		New ResidencePurposeDefinition("1155006", "Prechodný pobyt - zlúčenia rodiny"),
		New ResidencePurposeDefinition("1155007", "Prechodný pobyt - plnenie služobných povinností civilnými zložkami ozbrojených síl"),
		New ResidencePurposeDefinition("1155008", "Prechodný pobyt - priznané postavenie Slováka žijúceho v zahraničí"),
		New ResidencePurposeDefinition("1155010", "Prechodný pobyt - modrá karta"),
		New ResidencePurposeDefinition("1155009", "Prechodný pobyt - priznané postavenie osoby s dlhodobým pobytom v inom čl. štáte"),
		New ResidencePurposeDefinition("1155011", "Trvalý pobyt - dlhodobý pobyt EÚ"),
		New ResidencePurposeDefinition("1155016", "Trvalý pobyt - azylant"),
		New ResidencePurposeDefinition("1155017", "Tolerovaný pobyt - dočasné útočisko"),
		New ResidencePurposeDefinition("1155018", "Prechodný pobyt - doplnková ochrana"),
		New ResidencePurposeDefinition("1155019", "Prechodný pobyt - zamestnanie na základe potvrdenia o možnosti obsadenia VPM"),
		New ResidencePurposeDefinition("1155022", "Prechodný pobyt - zamestnanie na základe povolenia na zamestnanie alebo informačnej karty"),
		New ResidencePurposeDefinition("1155023", "Prechodný pobyt - štúdium SŠ"),
		New ResidencePurposeDefinition("1155024", "Prechodný pobyt - štúdium VŠ"),
		New ResidencePurposeDefinition("1155025", "Prechodný pobyt - zlúčenie rodiny k držiteľovi modrej karty"),
		New ResidencePurposeDefinition("1155026", "Trvalý pobyt - na 5 rokov"),
		New ResidencePurposeDefinition("1155027", "Trvalý pobyt - na neobmedzený čas"),
		New ResidencePurposeDefinition("1155029", "Trvalý pobyt - rodinný príslušník občana EÚ"),
		New ResidencePurposeDefinition("1155030", "Tolerovaný pobyt - obeť obchodovania s ľuďmi"),
		New ResidencePurposeDefinition("1155031", "Tolerovaný pobyt - rešpektovanie súkromného a rodinného života"),
		New ResidencePurposeDefinition("1155032", "Tolerovaný pobyt - nelegálne zamestnávanie za vykorisťujúcich pracovných podmienok"),
		New ResidencePurposeDefinition("1155033", "Národné vízum - pracovná dovolenka"),
		New ResidencePurposeDefinition("1155034", "Národné vízum - záujem SR"),
		New ResidencePurposeDefinition("1155035", "Národné vízum - účastník filmového projektu"),
		New ResidencePurposeDefinition("1155036", "Žiadosť o azyl - s možnosťou pracovať"),
		New ResidencePurposeDefinition("1155037", "Pobyt na základe bezvízovej dohody - mobilita - ICT"),
		New ResidencePurposeDefinition("1155038", "Pobyt na základe bezvízovej dohody - mobilita - študent VŠ"),
		New ResidencePurposeDefinition("1155039", "Pobyt na základe bezvízovej dohody - mobilita - výskumník"),
		New ResidencePurposeDefinition("1155040", "Pobyt na základe bezvízovej dohody - zlúčenie rodiny k mobilitným pracovníkom")
	}

	''' <summary>
	''' The class holds only shared members and is never instantiated.
	''' </summary>
	Private Sub New()
	End Sub

	''' <summary>
	''' Chooses the variant from karta.ObcanTretejKrajiny and returns the path of the written file.
	''' A null karta is rejected here because the flag is read before any later check runs.
	''' </summary>
	Public Shared Function Export(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, targetDirectory As String, Optional xsdPath As String = Nothing) As String
		If karta Is Nothing Then Throw New InformacnaKartaXmlExportException("Informačnú kartu o skončení nie je možné exportovať.", New String() {"Nie je vybraná informačná karta."})
		If karta.ObcanTretejKrajiny Then Return ExportThirdCountry(karta, targetDirectory, xsdPath)
		Return ExportEu(karta, targetDirectory, xsdPath)
	End Function

	''' <summary>
	''' Forces the EU variant; if the card's own flag disagrees, ValidateSource reports it and
	''' CreateDocumentCore throws.
	''' </summary>
	Public Shared Function ExportEu(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, targetDirectory As String, Optional xsdPath As String = Nothing) As String
		Return ExportCore(karta, targetDirectory, False, xsdPath)
	End Function

	Public Shared Function ExportThirdCountry(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, targetDirectory As String, Optional xsdPath As String = Nothing) As String
		Return ExportCore(karta, targetDirectory, True, xsdPath)
	End Function

	Private Shared Function ExportCore(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, targetDirectory As String, thirdCountry As Boolean, xsdPath As String) As String
		' The target directory is checked first, so a bad target fails before any document work.
		If String.IsNullOrWhiteSpace(targetDirectory) Then Throw New ArgumentException("Nie je zadaný cieľový priečinok.", "targetDirectory")
		If Not Directory.Exists(targetDirectory) Then Throw New DirectoryNotFoundException($"Cieľový priečinok neexistuje: {targetDirectory}")

		' CreateDocumentCore throws InformacnaKartaXmlExportException on source errors, so
		' incomplete data never produces a file.
		Dim xml As String = Serialize(CreateDocumentCore(karta, thirdCountry))
		Dim validationErrors As List(Of String) = ValidateXmlCore(xml, thirdCountry, xsdPath)
		' The schema messages are joined under one heading line and passed to Info.Vystraha, and
		' execution still continues to the write below.
		If validationErrors.Count > 0 Then
			Dim schemaVersion As String = If(thirdCountry, "1.9", "1.11")
			Dim message As String = $"XML informačnej karty o skončení nie je platné podľa XSD schémy {schemaVersion}."
			For Each item As String In validationErrors
				message &= Environment.NewLine & item
			Next
			Info.Vystraha({message})
		End If

		' File.WriteAllText replaces any existing file with the same name. UTF8Encoding(False)
		' writes no byte-order mark, which matches the utf-8 declaration in the text.
		Dim filePath As String = Path.Combine(targetDirectory, CreateFileName(karta, thirdCountry))
		File.WriteAllText(filePath, xml, New UTF8Encoding(False))
		Return filePath
	End Function

	''' <summary>
	''' Same variant selection as Export, but it returns the tree without serializing, schema
	''' checking or writing.
	''' </summary>
	Public Shared Function CreateDocument(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU) As XDocument
		If karta Is Nothing Then Throw New InformacnaKartaXmlExportException("Informačnú kartu o skončení nie je možné vytvoriť.", New String() {"Nie je vybraná informačná karta."})
		Return CreateDocumentCore(karta, karta.ObcanTretejKrajiny)
	End Function

	Public Shared Function CreateEuDocument(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU) As XDocument
		Return CreateDocumentCore(karta, False)
	End Function

	Public Shared Function CreateThirdCountryDocument(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU) As XDocument
		Return CreateDocumentCore(karta, True)
	End Function

	''' <summary>
	''' The Create* helpers dereference employee, StatObcianstvo, PasVydanyStatom, Koniec.Value,
	''' StatisISCO08 and the contact's phone and mail without null checks. They rely on
	''' ValidateSource having rejected those gaps first.
	''' </summary>
	Private Shared Function CreateDocumentCore(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, thirdCountry As Boolean) As XDocument
		Dim errors As List(Of String) = ValidateSource(karta, thirdCountry)
		If errors.Count > 0 Then Throw New InformacnaKartaXmlExportException("Informačnú kartu o skončení pracovnoprávneho vzťahu nie je možné exportovať.", errors)

		Dim targetNamespace As String = If(thirdCountry, ThirdCountrySchemaNamespace, EuSchemaNamespace)
		Dim ns As XNamespace = targetNamespace
		Dim employee As ObneDor.EcoSun.Data.tPamKmen = karta.PracPomer.Zamestnanec
		Dim reason As TerminationReasonDefinition = FindTerminationReason(karta, thirdCountry)
		' Elements are appended in output order. StopperIE opens the form, and StopperDatum and
		' PovoleneOdoslanie close it, each with a fixed value.
		Dim eform As XElement = New XElement(ns + "eform", New XElement(ns + "StopperIE", "1"))

		' Blank means no element. The two variants use different element names, and ValidateSource
		' has already required exactly 16 digits when a value is present.
		Dim cardNumber As String = If(karta.InformacnaKartaCislo, String.Empty).Trim()
		If Not String.IsNullOrWhiteSpace(cardNumber) Then eform.Add(New XElement(ns + If(thirdCountry, "CisloKarty", "InformacnaKartaCislo"), cardNumber))

		eform.Add(CreateApplicant(ns, employee, thirdCountry))

		' The purpose is written only when it is found in the table. ValidateSource rejects
		' unknown non-blank values, so no match here means the field was blank.
		If thirdCountry Then
			Dim purpose As ResidencePurposeDefinition = FindResidencePurpose(karta.TypUcelPobytu)
			If purpose IsNot Nothing Then eform.Add(New XElement(ns + "TypUcelPobytu", CreateCodelist(ns, ResidencePurposeCodelist, purpose.Code, purpose.Text)))
			AddOptionalElement(eform, ns + "CisloPovoleniaPobytu", employee.CisloPovoleniaNaPobytSR, 4000)
			eform.Add(New XElement(ns + "pracovnapoziciaOK", "OK"))
		End If

		eform.Add(CreateEmployment(ns, karta, reason, thirdCountry))
		eform.Add(CreateEmployer(ns, karta))
		eform.Add(New XElement(ns + "StopperDatum", "1"))
		eform.Add(New XElement(ns + "PovoleneOdoslanie", "1"))
		Return New XDocument(New XDeclaration("1.0", "utf-8", Nothing), eform)
	End Function

	''' <summary>
	''' Checks arbitrary XML text against the EU variant and returns ValidateXmlCore's message list.
	''' </summary>
	Public Shared Function ValidateEuXml(xml As String, Optional xsdPath As String = Nothing) As List(Of String)
		Return ValidateXmlCore(xml, False, xsdPath)
	End Function

	Public Shared Function ValidateThirdCountryXml(xml As String, Optional xsdPath As String = Nothing) As List(Of String)
		Return ValidateXmlCore(xml, True, xsdPath)
	End Function

	''' <summary>
	''' Adds one schema to the set and reports failure through the errors list instead of throwing.
	''' An explicit xsdPath wins. A path that does not exist adds a message and returns False
	''' without falling back to the embedded resource.
	''' </summary>
	Private Shared Function AddSchema(schemas As XmlSchemaSet, namespaceValue As String, resourceName As String, xsdPath As String, errors As List(Of String)) As Boolean
		If Not String.IsNullOrWhiteSpace(xsdPath) Then
			If Not File.Exists(xsdPath) Then
				errors.Add($"XSD schéma neexistuje: {xsdPath}")
				Return False
			End If
			schemas.Add(namespaceValue, xsdPath)
			Return True
		End If

		Dim assembly As Assembly = GetType(InformacnaKartaKoniecXmlExporter).Assembly
		Using schemaStream As Stream = assembly.GetManifestResourceStream(resourceName)
			If schemaStream Is Nothing Then
				errors.Add($"V zostavení chýba vložená XSD schéma: {resourceName}.")
				Return False
			End If
			' The embedded schema is read with DTD processing prohibited and no resolver, so no
			' DTD is processed and no external reference is fetched.
			Dim settings As New XmlReaderSettings() With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing}
			Using schemaReader As XmlReader = XmlReader.Create(schemaStream, settings)
				schemas.Add(namespaceValue, schemaReader)
			End Using
		End Using
		Return True
	End Function

	''' <summary>
	''' Gathers every problem in one list so the user sees them together. The first four checks
	''' return at once because all later checks dereference karta, PracPomer and the employee.
	''' </summary>
	Private Shared Function ValidateSource(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, thirdCountry As Boolean) As List(Of String)
		Dim errors As New List(Of String)
		If karta Is Nothing Then
			errors.Add("Nie je vybraná informačná karta.")
			Return errors
		End If
		If karta.ObcanTretejKrajiny <> thirdCountry Then
			errors.Add(If(thirdCountry, "Zvolená informačná karta nepatrí štátnemu príslušníkovi tretej krajiny.", "Zvolená informačná karta nepatrí občanovi EÚ."))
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
		' CreateApplicant maps muž to 1 and everything else to 2, so this check is what keeps
		' other enum values out.
		If employee.Pohlavie <> enumPohlavie.muž AndAlso employee.Pohlavie <> enumPohlavie.žena Then errors.Add("Nie je zadané pohlavie zamestnanca.")
		If Not HasDate(employee.DatumNarodenia) Then errors.Add("Nie je zadaný dátum narodenia zamestnanca.")
		If employee.StatObcianstvo Is Nothing Then
			errors.Add("Nie je zadané štátne občianstvo zamestnanca.")
		ElseIf Not thirdCountry AndAlso Not EuCountryCodes.Contains(NormalizeCountryCode(employee.StatObcianstvo.StatKod)) Then
			errors.Add($"Štátne občianstvo '{employee.StatObcianstvo.Stat}' nie je v číselníku občanov EÚ/EHP/Švajčiarska schémy 1.11.")
		End If

		' Third-country cards need a passport number and issuing state. EU cards need any one of
		' the three document numbers.
		If thirdCountry Then
			AddRequiredTextError(errors, employee.CisloCestovnehoPasu, "Číslo cestovného pasu")
			If employee.PasVydanyStatom Is Nothing Then errors.Add("Nie je zadaný štát, ktorý vydal cestovný pas.")
			If Not String.IsNullOrWhiteSpace(karta.TypUcelPobytu) AndAlso FindResidencePurpose(karta.TypUcelPobytu) Is Nothing Then errors.Add($"Typ/účel pobytu '{karta.TypUcelPobytu.Trim()}' nie je v číselníku XSD schémy.")
		ElseIf String.IsNullOrWhiteSpace(employee.CisloIdentifikacnejKarty) AndAlso String.IsNullOrWhiteSpace(employee.CisloCestovnehoPasu) AndAlso String.IsNullOrWhiteSpace(employee.CisloPobytovehoPreukazu) Then
			errors.Add("Musí byť zadané aspoň jedno číslo dokladu: identifikačná karta, pas alebo pobytový preukaz.")
		End If

		' The value is trimmed and then must be exactly 16 digits; '1234 5678 9012 3456' fails
		' because of its inner spaces.
		If Not String.IsNullOrWhiteSpace(karta.InformacnaKartaCislo) AndAlso Not Regex.IsMatch(karta.InformacnaKartaCislo.Trim(), "^\d{16}$") Then errors.Add("Číslo informačnej karty musí obsahovať presne 16 číslic.")
		If Not HasDate(karta.PracPomer.Zaciatok) Then errors.Add("Nie je zadaný deň nástupu do zamestnania.")
		' The end date is nullable. The order check runs only when both dates exist and ignores
		' the time part.
		If Not HasEndDate(karta.PracPomer.Koniec) Then
			errors.Add("Nie je zadaný deň skončenia zamestnania.")
		ElseIf HasDate(karta.PracPomer.Zaciatok) AndAlso karta.PracPomer.Koniec.Value.Date < karta.PracPomer.Zaciatok.Date Then
			errors.Add("Deň skončenia zamestnania nemôže byť skorší ako deň nástupu.")
		End If
		' FindTerminationReason returns Nothing only when neither the card nor the employment's
		' legacy reason supplies usable text.
		If FindTerminationReason(karta, thirdCountry) Is Nothing Then errors.Add("Nie je zadaný dôvod skončenia zamestnania.")
		If karta.PracPomer.StatisISCO08 Is Nothing OrElse String.IsNullOrWhiteSpace(karta.PracPomer.StatisISCO08.Kod) Then errors.Add("Nie je zadaná profesia SK ISCO-08.")

		Dim employer As tOrganizacia = karta.PracPomer.Zamestnavatel
		If employer Is Nothing Then
			errors.Add("Nie je zadaný zamestnávateľ.")
		Else
			AddRequiredTextError(errors, employer.Nazov, "Názov zamestnávateľa")
			AddRequiredTextError(errors, employer.ICO, "IČO zamestnávateľa")
			' Length is measured after reducing to digits, so '123 456' counts as 6 digits while
			' '12345' fails.
			Dim ico As String = NormalizeIco(employer.ICO)
			If ico.Length <> 6 AndAlso ico.Length <> 8 Then errors.Add("IČO zamestnávateľa musí obsahovať 6 alebo 8 číslic.")
		End If

		ValidateWorkplaceAddress(errors, karta.AdresaMiestaVykonu)
		ValidateContact(errors, karta.KontaktnaOsoba)
		Return errors
	End Function

	''' <summary>
	''' Guards the non-optional parts of CreateWorkplace: a state with a numeric code, the district
	''' and the municipality.
	''' </summary>
	Private Shared Sub ValidateWorkplaceAddress(errors As List(Of String), address As ObneDor.EcoSun.Data.tAdresa)
		If address Is Nothing Then
			errors.Add("Nie je zadaná položka: Miesto výkonu práce.")
			Return
		End If
		If address.Stat Is Nothing Then
			errors.Add("Miesto výkonu práce: nie je zadaný štát.")
		ElseIf String.IsNullOrWhiteSpace(NormalizeCountryCode(address.Stat.StatKod)) Then
			errors.Add("Miesto výkonu práce: štát nemá zadaný trojmiestny číselníkový kód.")
		End If
		AddRequiredTextError(errors, address.Okres, "Miesto výkonu práce – okres")
		AddRequiredTextError(errors, address.Mesto, "Miesto výkonu práce – obec/mesto")
	End Sub

	''' <summary>
	''' The contact is optional as a whole. Once any of its fields is filled, name, surname, a phone
	''' number and an e-mail are all required, because CreateContact writes each of them
	''' unconditionally.
	''' </summary>
	Private Shared Sub ValidateContact(errors As List(Of String), contact As ObneDor.EcoSun.Data.tOsoba)
		If contact Is Nothing OrElse Not HasContactData(contact) Then Return
		AddRequiredTextError(errors, contact.Meno, "Kontaktná osoba – meno")
		AddRequiredTextError(errors, contact.Priezvisko, "Kontaktná osoba – priezvisko")
		' Mobil is preferred. Telefon is used only when Mobil is Nothing, even if Mobil's number
		' is blank, and CreateContact makes the same choice.
		Dim number As tKomunikacneCislo = If(contact.Mobil, contact.Telefon)
		If number Is Nothing OrElse String.IsNullOrWhiteSpace(number.Cislo) Then errors.Add("Kontaktná osoba – nie je zadané telefónne číslo.")
		If contact.Mail Is Nothing OrElse String.IsNullOrWhiteSpace(contact.Mail.Cislo) Then errors.Add("Kontaktná osoba – nie je zadaná e-mailová adresa.")
	End Sub

	''' <summary>
	''' True when any name, phone or e-mail value is non-blank. This decides whether the contact
	''' block is validated and exported at all.
	''' </summary>
	Private Shared Function HasContactData(contact As ObneDor.EcoSun.Data.tOsoba) As Boolean
		If contact Is Nothing Then Return False
		Return Not String.IsNullOrWhiteSpace(contact.Meno) OrElse Not String.IsNullOrWhiteSpace(contact.Priezvisko) OrElse (contact.Mobil IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(contact.Mobil.Cislo)) OrElse (contact.Telefon IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(contact.Telefon.Cislo)) OrElse (contact.Mail IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(contact.Mail.Cislo))
	End Function

	''' <summary>
	''' The identifier always carries item code 9 with its fixed label. Its value is digits only,
	''' capped at 11, and omitted when empty, which leaves only IdentifierType.
	''' </summary>
	Private Shared Function CreateApplicant(ns As XNamespace, employee As ObneDor.EcoSun.Data.tPamKmen, thirdCountry As Boolean) As XElement
		Dim id As New XElement(ns + "ID", New XElement(ns + "IdentifierType", CreateCodelist(ns, IdentifierTypeCodelist, "9", "Rodné číslo")))
		AddOptionalElement(id, ns + "IdentifierValue", DigitsOnly(employee.RodneCislo), 11)
		Dim citizenshipCodelist As String = If(thirdCountry, ThirdCountryCitizenshipCodelist, EuCitizenshipCodelist)
		Dim physicalPerson As New XElement(ns + "PhysicalPerson", id, New XElement(ns + "PersonName", New XElement(ns + "GivenName", Truncate(employee.Meno, 255)), New XElement(ns + "FamilyName", Truncate(employee.Priezvisko, 255))), New XElement(ns + "Sex", CreateCodelist(ns, SexCodelist, If(employee.Pohlavie = enumPohlavie.muž, "1", "2"), If(employee.Pohlavie = enumPohlavie.muž, "Muž", "Žena"))), New XElement(ns + "Birth", New XElement(ns + "DateOfBirth", FormatDate(employee.DatumNarodenia))), New XElement(ns + "Citizenship", CreateCodelist(ns, citizenshipCodelist, NormalizeCountryCode(employee.StatObcianstvo.StatKod), employee.StatObcianstvo.Stat)))
		Dim applicant As New XElement(ns + "Ziadatel", New XElement(ns + "PersonData", physicalPerson))
		' Third-country: passport number and issuing state are mandatory elements. EU: each
		' document number is written only when filled.
		If thirdCountry Then
			applicant.Add(New XElement(ns + "CisloPasu", NormalizePassport(employee.CisloCestovnehoPasu)))
			applicant.Add(New XElement(ns + "StatPasu", CreateCodelist(ns, CountryCodelist, NormalizeCountryCode(employee.PasVydanyStatom.StatKod), employee.PasVydanyStatom.Stat)))
		Else
			AddOptionalElement(applicant, ns + "CisloID", employee.CisloIdentifikacnejKarty, 255)
			AddOptionalElement(applicant, ns + "CisloPasu", employee.CisloCestovnehoPasu, 255)
			AddOptionalElement(applicant, ns + "CisloPP", employee.CisloPobytovehoPreukazu, 255)
		End If
		Return applicant
	End Function

	''' <summary>
	''' The reason codelist differs per variant even for codes that both tables share. Koniec.Value
	''' and StatisISCO08 are guaranteed by ValidateSource.
	''' </summary>
	Private Shared Function CreateEmployment(ns As XNamespace, karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, reason As TerminationReasonDefinition, thirdCountry As Boolean) As XElement
		Dim reasonCodelist As String = If(thirdCountry, ThirdCountryTerminationReasonCodelist, EuTerminationReasonCodelist)
		Dim employment As New XElement(ns + "PPVztah", New XElement(ns + "Od", FormatDate(karta.PracPomer.Zaciatok)), New XElement(ns + "Do", FormatDate(karta.PracPomer.Koniec.Value)), New XElement(ns + "DovodSkoncenia", CreateCodelist(ns, reasonCodelist, reason.Code, reason.Text)), New XElement(ns + "Occupation", CreateCodelist(ns, OccupationCodelist, karta.PracPomer.StatisISCO08.Kod, karta.PracPomer.StatisISCO08.Popis)))
		AddOptionalElement(employment, ns + "ProfesiaText", karta.ProfesiaText, 255)
		Return employment
	End Function

	''' <summary>
	''' The employer is always written as a legal entity of type PO, identified by the normalized
	''' IČO with identifier item 7. The contact is appended only when CreateContact returns an
	''' element.
	''' </summary>
	Private Shared Function CreateEmployer(ns As XNamespace, karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU) As XElement
		Dim employer As tOrganizacia = karta.PracPomer.Zamestnavatel
		Dim personData As New XElement(ns + "PersonData", New XElement(ns + "CorporateBody", New XElement(ns + "CorporateBodyFullName", Truncate(employer.Nazov, 255))), New XElement(ns + "ID", New XElement(ns + "IdentifierValue", NormalizeIco(employer.ICO)), New XElement(ns + "IdentifierType", CreateCodelist(ns, IdentifierTypeCodelist, "7", "IČO (Identifikačné číslo organizácie)"))))
		Dim employerNode As New XElement(ns + "Zamestnavatel", New XElement(ns + "Typ", CreateCodelist(ns, EmployerTypeCodelist, "PO", "Právnická osoba")), New XElement(ns + "PO", personData), CreateWorkplace(ns, karta.AdresaMiestaVykonu, karta.DoplnenieMiestaVykonu))
		Dim contact As XElement = CreateContact(ns, karta.KontaktnaOsoba)
		If contact IsNot Nothing Then employerNode.Add(contact)
		Return employerNode
	End Function

	''' <summary>
	''' LINQ to XML ignores Nothing content, so Region is simply left out when CreateOptionalRegion
	''' returns Nothing. Optional parts and the fixed address type follow in output order.
	''' </summary>
	Private Shared Function CreateWorkplace(ns As XNamespace, address As ObneDor.EcoSun.Data.tAdresa, additionalInformation As String) As XElement
		Dim physical As New XElement(ns + "PhysicalAddress", CreateCountry(ns, address), CreateOptionalRegion(ns, address), CreateRequiredCounty(ns, address), CreateMunicipality(ns, address))
		AddOptionalElement(physical, ns + "StreetName", address.Ulica, 100)
		' Supisne is reduced to digits before the cap, e.g. '12/3' becomes '123'.
		AddOptionalElement(physical, ns + "PropertyRegistrationNumber", DigitsOnly(address.Supisne), 10)
		AddOptionalElement(physical, ns + "BuildingNumber", address.Orientacne, 20)
		' Whitespace is removed from the postal code, e.g. '123 45' becomes '12345', and the
		' result is capped at 10.
		If Not String.IsNullOrWhiteSpace(address.PSC) Then physical.Add(New XElement(ns + "DeliveryAddress", New XElement(ns + "PostalCode", Truncate(RemoveWhitespace(address.PSC), 10))))
		physical.Add(CreateAddressType(ns, "100104", "Adresa miesta výkonu odbornej činnosti"))

		Dim workplace As New XElement(ns + "MiestoVykonu", New XElement(ns + "PersonData", physical))
		AddOptionalElement(workplace, ns + "DalsieInfo", additionalInformation, 255)
		Return workplace
	End Function

	''' <summary>
	''' Returns Nothing for a contact with no data, so the caller skips it. The phone type is always
	''' item 2 'Mobil', even when the number came from Telefon.
	''' </summary>
	Private Shared Function CreateContact(ns As XNamespace, contact As ObneDor.EcoSun.Data.tOsoba) As XElement
		If contact Is Nothing OrElse Not HasContactData(contact) Then Return Nothing
		Dim phone As tKomunikacneCislo = If(contact.Mobil, contact.Telefon)
		Return New XElement(ns + "KontaktnaOsoba", New XElement(ns + "PersonData", New XElement(ns + "PhysicalPerson", New XElement(ns + "PersonName", New XElement(ns + "GivenName", Truncate(contact.Meno, 255)), New XElement(ns + "FamilyName", Truncate(contact.Priezvisko, 255)))), New XElement(ns + "TelephoneAddress", New XElement(ns + "TelephoneType", CreateCodelist(ns, TelephoneTypeCodelist, "2", "Mobil")), New XElement(ns + "Number", New XElement(ns + "FormattedNumber", NormalizePhone(phone.Cislo)))), New XElement(ns + "ElectronicAddress", New XElement(ns + "InternetAddress", Truncate(contact.Mail.Cislo, 250)))))
	End Function

	Private Shared Function CreateCountry(ns As XNamespace, address As ObneDor.EcoSun.Data.tAdresa) As XElement
		Return New XElement(ns + "Country", CreateCodelist(ns, CountryCodelist, NormalizeCountryCode(address.Stat.StatKod), address.Stat.Stat))
	End Function

	Private Shared Function CreateOptionalRegion(ns As XNamespace, address As ObneDor.EcoSun.Data.tAdresa) As XElement
		If String.IsNullOrWhiteSpace(address.Kraj) Then Return Nothing
		Return New XElement(ns + "Region", New XElement(ns + "NonCodelistData", Truncate(address.Kraj, 100)))
	End Function

	''' <summary>
	''' Okres has no separate code, so its text is written as both the item code and the item name.
	''' </summary>
	Private Shared Function CreateRequiredCounty(ns As XNamespace, address As ObneDor.EcoSun.Data.tAdresa) As XElement
		Return New XElement(ns + "County", CreateCodelist(ns, CountyCodelist, Truncate(address.Okres, 100), Truncate(address.Okres, 100)))
	End Function

	Private Shared Function CreateMunicipality(ns As XNamespace, address As ObneDor.EcoSun.Data.tAdresa) As XElement
		Return New XElement(ns + "Municipality", New XElement(ns + "NonCodelistData", Truncate(address.Mesto, 100)))
	End Function

	Private Shared Function CreateAddressType(ns As XNamespace, itemCode As String, itemName As String) As XElement
		Return New XElement(ns + "AddressType", New XElement(ns + "AddressClass", CreateCodelist(ns, AddressTypeCodelist, itemCode, itemName)))
	End Function

	''' <summary>
	''' Null item code or name becomes an empty element rather than a missing one, so the codelist
	''' structure stays complete.
	''' </summary>
	Private Shared Function CreateCodelist(ns As XNamespace, codelistCode As String, itemCode As String, itemName As String) As XElement
		Return New XElement(ns + "Codelist", New XElement(ns + "CodelistCode", codelistCode), New XElement(ns + "CodelistItem", New XElement(ns + "ItemCode", If(itemCode, String.Empty)), New XElement(ns + "ItemName", New XAttribute("Language", "sk"), If(itemName, String.Empty))))
	End Function

	''' <summary>
	''' Non-blank karta.DovodSkoncenia is used first. Otherwise the legacy PracPomer.DovodSkoncenia
	''' code is mapped by letter, and an unmapped code falls back to its description. The text is
	''' then matched by code or normalized text, then by keywords, and finally defaults to 942199.
	''' </summary>
	Private Shared Function FindTerminationReason(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, thirdCountry As Boolean) As TerminationReasonDefinition
		Dim reasons As TerminationReasonDefinition() = If(thirdCountry, ThirdCountryReasons, EuReasons)
		Dim value As String = If(karta.DovodSkoncenia, String.Empty).Trim()
		If String.IsNullOrWhiteSpace(value) AndAlso karta.PracPomer IsNot Nothing AndAlso karta.PracPomer.DovodSkoncenia IsNot Nothing Then
			Dim legacyCode As String = If(karta.PracPomer.DovodSkoncenia.Kod, String.Empty).Trim()
			Select Case legacyCode.ToUpperInvariant()
				Case "J" : Return FindReasonByCode(reasons, "9411")
				Case "K" : Return FindReasonByCode(reasons, "942199")
				Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "L" : Return FindReasonByCode(reasons, "942108")
			End Select
			value = If(karta.PracPomer.DovodSkoncenia.Popis, String.Empty).Trim()
		End If
		' Once text exists, a definition is always returned, because every fallback code used
		' outside a thirdCountry check is present in both tables.
		If String.IsNullOrWhiteSpace(value) Then Return Nothing
		Dim normalized As String = NormalizeText(value)
		For Each reason As TerminationReasonDefinition In reasons
			If String.Equals(value, reason.Code, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(normalized, NormalizeText(reason.Text), StringComparison.Ordinal) Then Return reason
		Next
		' Keywords are tested in order and the first hit wins. For example, 'Výpoveď zo strany
		' zamestnanca' normalizes to 'vypoved zo strany zamestnanca', hits 'vypoved' and gives
		' 942108. The third-country-only codes are guarded so the EU table is never asked for
		' them.
		If normalized.Contains("uplynut") Then Return FindReasonByCode(reasons, "9411")
		If thirdCountry AndAlso normalized.Contains("prechodneho pobytu") Then Return FindReasonByCode(reasons, "942101")
		If thirdCountry AndAlso normalized.Contains("trvaleho pobytu") Then Return FindReasonByCode(reasons, "942102")
		If normalized.Contains("zanik cinnosti") OrElse normalized.Contains("zanik zamestnavatela") Then Return FindReasonByCode(reasons, "942103")
		If thirdCountry AndAlso normalized.Contains("obcianstv") Then Return FindReasonByCode(reasons, "942104")
		If thirdCountry AndAlso normalized.Contains("zmeny zakona") Then Return FindReasonByCode(reasons, "942119")
		If normalized.Contains("predcas") OrElse normalized.Contains("vypoved") OrElse normalized.Contains("dohod") OrElse normalized.Contains("okamzit") OrElse normalized.Contains("skusob") Then Return FindReasonByCode(reasons, "942108")
		Return FindReasonByCode(reasons, "942199")
	End Function

	''' <summary>
	''' Ordinal lookup by exact code; Nothing when the code is absent from the given table.
	''' </summary>
	Private Shared Function FindReasonByCode(definitions As TerminationReasonDefinition(), code As String) As TerminationReasonDefinition
		Return definitions.FirstOrDefault(Function(item) String.Equals(item.Code, code, StringComparison.Ordinal))
	End Function

	''' <summary>
	''' For example, 'prechodný pobyt – modrá karta' with an en dash normalizes to 'prechodny pobyt
	''' modra karta' and matches 1155010.
	''' </summary>
	Private Shared Function FindResidencePurpose(value As String) As ResidencePurposeDefinition
		If String.IsNullOrWhiteSpace(value) Then Return Nothing
		Dim normalized As String = NormalizeText(value)
		Return ResidencePurposes.FirstOrDefault(Function(item) String.Equals(item.Code, value.Trim(), StringComparison.OrdinalIgnoreCase) OrElse String.Equals(NormalizeText(item.Text), normalized, StringComparison.Ordinal))
	End Function

	''' <summary>
	''' Writes to a MemoryStream with a UTF-8 encoding rather than to a StringWriter, so the
	''' declaration states utf-8 instead of utf-16. The bytes are decoded back with the same
	''' BOM-free encoding.
	''' </summary>
	Private Shared Function Serialize(document As XDocument) As String
		Dim settings As New XmlWriterSettings() With {
			.Encoding = New UTF8Encoding(False),
			.Indent = True,
			.OmitXmlDeclaration = False,
			.NewLineChars = Environment.NewLine
		}
		Using stream As New MemoryStream()
			' The writer must be disposed before ToArray so that all buffered output reaches the
			' stream.
			Using writer As XmlWriter = XmlWriter.Create(stream, settings)
				document.Save(writer)
			End Using
			Return settings.Encoding.GetString(stream.ToArray())
		End Using
	End Function

	''' <summary>
	''' Characters not allowed in file names become '_', e.g. a '/' in the surname. The same
	''' employment and employee always give the same name, so a repeated export overwrites the
	''' earlier file.
	''' </summary>
	Private Shared Function CreateFileName(karta As ObneDor.EcoSun.Data.tPamInfoKartaObcanEU, thirdCountry As Boolean) As String
		Dim employee As tPamKmen = karta.PracPomer.Zamestnanec
		Dim fileName As String = String.Format(CultureInfo.InvariantCulture, "IK_ZanikPP_{0}_{1}_{2}_{3}.xml", If(thirdCountry, "SPTK", "EU"), karta.PracPomer.Cislo, employee.Priezvisko, employee.Meno)
		For Each invalidCharacter As Char In Path.GetInvalidFileNameChars()
			fileName = fileName.Replace(invalidCharacter, "_"c)
		Next
		Return fileName
	End Function

	''' <summary>
	''' Prefixes line and position when the exception carries a positive line number; otherwise
	''' returns only the message.
	''' </summary>
	Private Shared Function FormatSchemaError(e As ValidationEventArgs) As String
		If e.Exception IsNot Nothing AndAlso e.Exception.LineNumber > 0 Then Return String.Format(CultureInfo.InvariantCulture, "Riadok {0}, pozícia {1}: {2}", e.Exception.LineNumber, e.Exception.LinePosition, e.Message)
		Return e.Message
	End Function

	''' <summary>
	''' Invariant culture keeps the yyyy-MM-dd form regardless of regional settings; the time part
	''' is dropped.
	''' </summary>
	Private Shared Function FormatDate(value As Date) As String
		Return value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
	End Function

	''' <summary>
	''' Date.MinValue, the default Date value, stands for a date that was never entered.
	''' </summary>
	Private Shared Function HasDate(value As Date) As Boolean
		Return value <> Date.MinValue
	End Function

	''' <summary>
	''' Both Nothing and Date.MinValue count as missing.
	''' </summary>
	Private Shared Function HasEndDate(value As Date?) As Boolean
		Return value.HasValue AndAlso value.Value <> Date.MinValue
	End Function

	Private Shared Sub AddRequiredTextError(errors As List(Of String), value As String, caption As String)
		If String.IsNullOrWhiteSpace(value) Then errors.Add($"Nie je zadaná položka: {caption}.")
	End Sub

	''' <summary>
	''' A blank value adds no element. A non-blank one is trimmed and capped by Truncate.
	''' </summary>
	Private Shared Sub AddOptionalElement(parent As XElement, name As XName, value As String, maximumLength As Integer)
		If Not String.IsNullOrWhiteSpace(value) Then parent.Add(New XElement(name, Truncate(value, maximumLength)))
	End Sub

	''' <summary>
	''' Keeps digits, pads one or two digits to three, and cuts longer results to three. '56' gives
	''' '056', '12345' gives '123', and a value without digits gives an empty string.
	''' </summary>
	Private Shared Function NormalizeCountryCode(value As String) As String
		Dim code As String = DigitsOnly(value)
		If code.Length > 0 AndAlso code.Length < 3 Then code = code.PadLeft(3, "0"c)
		Return Truncate(code, 3)
	End Function

	''' <summary>
	''' Uppercases, removes everything except A–Z and 0–9, and caps at 20, e.g. 'ab 12-34' gives
	''' 'AB1234'. Letters with diacritics are removed as well.
	''' </summary>
	Private Shared Function NormalizePassport(value As String) As String
		Return Truncate(Regex.Replace((If(value, String.Empty)).ToUpperInvariant(), "[^A-Z0-9]", String.Empty), 20)
	End Function

	Private Shared Function NormalizeIco(value As String) As String
		Return Truncate(DigitsOnly(value), 8)
	End Function

	''' <summary>
	''' Numbers starting with '00' or '+' are kept as they are. Otherwise one leading 0 is dropped
	''' and +421 is prefixed, e.g. '0905 123 456' becomes '+421905123456'. The result is capped at
	''' 20.
	''' </summary>
	Private Shared Function NormalizePhone(value As String) As String
		Dim phone As String = Regex.Replace(If(value, String.Empty), "[^0-9+]", String.Empty)
		If phone.StartsWith("00", StringComparison.Ordinal) OrElse phone.StartsWith("+", StringComparison.Ordinal) Then Return Truncate(phone, 20)
		If phone.StartsWith("0", StringComparison.Ordinal) Then phone = phone.Substring(1)
		Return Truncate("+421" & phone, 20)
	End Function

	''' <summary>
	''' Builds a comparison key. It decomposes to FormD, drops combining marks, lowercases and
	''' collapses each run of other characters to one space. For example, 'Zánik činnosti
	''' zamestnávateľa' becomes 'zanik cinnosti zamestnavatela'.
	''' </summary>
	Private Shared Function NormalizeText(value As String) As String
		Dim stripped As New StringBuilder()
		For Each character As Char In (If(value, String.Empty)).Normalize(NormalizationForm.FormD)
			If CharUnicodeInfo.GetUnicodeCategory(character) <> UnicodeCategory.NonSpacingMark Then stripped.Append(Char.ToLowerInvariant(character))
		Next
		Return Regex.Replace(stripped.ToString(), "[^a-z0-9]+", " ").Trim()
	End Function

	Private Shared Function DigitsOnly(value As String) As String
		Return Regex.Replace(If(value, String.Empty), "\D", String.Empty)
	End Function

	Private Shared Function RemoveWhitespace(value As String) As String
		Return Regex.Replace(If(value, String.Empty), "\s", String.Empty)
	End Function

	''' <summary>
	''' Null becomes empty, the value is trimmed before the length check, and the cut counts UTF-16
	''' code units.
	''' </summary>
	Private Shared Function Truncate(value As String, maximumLength As Integer) As String
		Dim result As String = If(value, String.Empty).Trim()
		If result.Length > maximumLength Then Return result.Substring(0, maximumLength)
		Return result
	End Function

	''' <summary>
	''' Immutable code/text pair for one termination reason. Text goes into ItemName and also serves
	''' text matching.
	''' </summary>
	Private NotInheritable Class TerminationReasonDefinition
		Public Sub New(code As String, text As String)
			Me.Code = code
			Me.Text = text
		End Sub
		Public ReadOnly Property Code As String
		Public ReadOnly Property Text As String
	End Class

	''' <summary>
	''' Immutable code/text pair for one residence purpose, used in the same way.
	''' </summary>
	Private NotInheritable Class ResidencePurposeDefinition
		Public Sub New(code As String, text As String)
			Me.Code = code
			Me.Text = text
		End Sub
		Public ReadOnly Property Code As String
		Public ReadOnly Property Text As String
	End Class
End Class
End Namespace
