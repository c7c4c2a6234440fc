' Builds an XML information card for a third-country national's employment from a
' tPamInfoKartaObcanEU record, validates it and writes it to disk. Export drives the flow.
' CreateDocument first runs ValidateSource, which collects every missing or unsupported input as a
' message. It then assembles the eform element from the applicant, exception reason, residence
' purpose, employment and employer builders. The result is serialized to UTF-8 text, checked by
' ValidateXml and written only when no errors remain. Static tables map the card's reason flags
' and residence-purpose text to codelist items, and small normalizers trim and shorten values to
' the lengths the builders pass in.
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
Partial Public NotInheritable Class InformacnaKartaXmlExporter

    ''' <summary>
    ''' Namespace of every element built below. AddSchema also registers the schema under this
    ''' target namespace, so the two must stay equal for the loaded schema to apply to the document.
    ''' </summary>
    Public Const SchemaNamespace As String = "http://schemas.gov.sk/form/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14"
    Public Const OfficialSchemaUrl As String = "https://www.slovensko.sk/static/eForm/dataset/00681156.informacna_karta_vznik_pp_obcan_SPTK.sk.zam/1.14/Content/form.1000169.xsd"

    ''' <summary>
    ''' Manifest resource name that AddSchema loads when no explicit XSD path is given. It must
    ''' match the embedded resource name exactly, or AddSchema reports the schema as missing.
    ''' </summary>
    Private Const SchemaResourceName As String = "ObneDor.EcoSun.Win.Pam.InformacnaKartaSptk_1_14.xsd"

    ''' <summary>
    ''' Codelist identifiers written verbatim into CodelistCode by CreateCodelist. Each builder
    ''' pairs one of these with its own item code and item name.
    ''' </summary>
    Private Const CountryCodelist As String = "CL000086"
    Private Const CitizenshipCodelist As String = "CL000859"
    Private Const RegionCodelist As String = "CL000023"
    Private Const CountyCodelist As String = "CL000024"
    Private Const MunicipalityCodelist As String = "CL000025"
    Private Const IdentifierTypeCodelist As String = "CL004001"
    Private Const SexCodelist As String = "CL003003"
    Private Const EducationCodelist As String = "1000472"
    Private Const ExemptionReasonCodelist As String = "1001968"
    Private Const ResidencePurposeCodelist As String = "1001078"
    Private Const EmploymentFormCodelist As String = "1000839"
    Private Const EmployerTypeCodelist As String = "1002200"
    Private Const OccupationCodelist As String = "SK_ISCO-08_2020"
    Private Const AddressTypeCodelist As String = "CL010139"
    Private Const TelephoneTypeCodelist As String = "CL004005"

    ''' <summary>
    ''' Maps each Boolean flag property of tPamInfoKartaObcanEU, named by the first argument, to the
    ''' item code, paragraph label and full text written for the exception reason.
    ''' GetSelectedReasons reads the flags by reflection, so a renamed property silently drops its
    ''' reason from selection. Array order sets the order of the selected list.
    ''' </summary>
    Private Shared ReadOnly ReasonDefinitions As ReasonDefinition() _
            = {New ReasonDefinition("PismA", "1008157", "§ 23a ods. 1 písm. a)", "ktorý má udelený trvalý pobyt na území Slovenskej republiky"),
               New ReasonDefinition("PismB", "1008158", "§ 23a ods. 1 písm. b)", "ktorý má udelený prechodný pobyt štátneho príslušníka tretej krajiny, ktorý má priznané postavenie osoby s dlhodobým pobytom v členskom štáte Európskej únie, po uplynutí 12 mesiacov od začiatku pobytu na území Slovenskej republiky"),
               New ReasonDefinition("PismC1", "1008159", "§ 23a ods. 1 písm. c) 1.", "ktorý má udelený prechodný pobyt na účel zlúčenia rodiny, po uplynutí 9 mesiacov nepretržitého pobytu na území Slovenskej republiky od udelenia prechodného pobytu na účel zlúčenia rodiny"),
               New ReasonDefinition("PismC2", "1008160", "§ 23a ods. 1 písm. c) 2.", "ktorý má udelený prechodný pobyt na účel zlúčenia rodiny - je rodinným príslušníkom držiteľa modrej karty"),
               New ReasonDefinition("PismC3", "1008161", "§ 23a ods. 1 písm. c) 3.", "ktorý má udelený prechodný pobyt na účel zlúčenia rodiny - je rodinným príslušníkom štátneho príslušníka tretej krajiny podľa § 21b ods. 8 písm. b) alebo písm. c) alebo podľa písmena ag)"),
               New ReasonDefinition("PismC4", "1008162", "§ 23a ods. 1 písm. c) 4.", "ktorý má udelený prechodný pobyt na účel zlúčenia rodiny - je rodinným príslušníkom štátneho príslušníka tretej krajiny podľa písmena f)"),
               New ReasonDefinition("PismD", "1008163", "§ 23a ods. 1 písm. d)", "ktorý je rodinným príslušníkom občana členského štátu Európskej únie alebo rodinným príslušníkom občana Slovenskej republiky a ktorý má oprávnený pobyt na území Slovenskej republiky"),
               New ReasonDefinition("PismE", "1008164", "§ 23a ods. 1 písm. e)", "ktorý má udelený prechodný pobyt na účel štúdia, ak osobitný predpis neustanovuje inak, alebo ktorý má udelené národné vízum podľa osobitného predpisu, a výkon jeho práce nepresiahne u všetkých zamestnávateľov 40 hodín mesačne, ak je žiakom strednej školy, alebo 80 hodín mesačne, ak je študentom vysokej školy"),
               New ReasonDefinition("PismF1", "1008165", "§ 23a ods. 1 písm. f) 1.", "ktorý má udelený prechodný pobyt na účel výskumu a vývoja, ak osobitný predpis neustanovuje inak - vykonáva výskum alebo vývoj na základe dohody o hosťovaní"),
               New ReasonDefinition("PismF2", "1008166", "§ 23a ods. 1 písm. f) 2.", "ktorý má udelený prechodný pobyt na účel výskumu a vývoja, ak osobitný predpis neustanovuje inak - ktorého pedagogická činnosť v pracovnoprávnom vzťahu alebo obdobnom pracovnom vzťahu nepresiahne celkovo 50 dní v kalendárnom roku"),
               New ReasonDefinition("PismG", "1008167", "§ 23a ods. 1 písm. g)", "ktorý má udelený prechodný pobyt štátneho príslušníka tretej krajiny, ktorý má priznané postavenie Slováka žijúceho v zahraničí"),
               New ReasonDefinition("PismH", "1008168", "§ 23a ods. 1 písm. h)", "ktorý je žiadateľom o udelenie azylu a vstup na trh práce mu umožňuje osobitný predpis"),
               New ReasonDefinition("PismI", "1008169", "§ 23a ods. 1 písm. i)", "ktorému bol udelený azyl"),
               New ReasonDefinition("PismJ", "1008170", "§ 23a ods. 1 písm. j)", "ktorému bola poskytnutá doplnková ochrana"),
               New ReasonDefinition("PismK", "1008171", "§ 23a ods. 1 písm. k)", "ktorému sa poskytlo dočasné útočisko"),
               New ReasonDefinition("PismL1", "1008172", "§ 23a ods. 1 písm. l) 1.", "ak trvanie jeho pracovnoprávneho vzťahu alebo vyslania na výkon práce nepresiahne celkovo 30 dní v kalendárnom roku a ktorý je pedagogický zamestnanec, akademický zamestnanec, vysokoškolský učiteľ, vedecký, výskumný alebo vývojový pracovník, ktorý je účastníkom odborného vedeckého podujatia"),
               New ReasonDefinition("PismL2", "1008173", "§ 23a ods. 1 písm. l) 2.", "ak trvanie jeho pracovnoprávneho vzťahu alebo vyslania na výkon práce nepresiahne celkovo 30 dní v kalendárnom roku a ktorý je výkonný umelec, ktorý sa zúčastňuje na umeleckom podujatí"),
               New ReasonDefinition("PismM", "1008174", "§ 23a ods. 1 písm. m)", "ktorý zabezpečuje na základe obchodnej zmluvy dodávky tovaru alebo služieb a tento tovar dodáva alebo v súvislosti s dodávkou tovaru uskutočňuje montáž, záručné a opravárenské práce, práce týkajúce sa nastavenia systémov výrobných zariadení alebo v súvislosti s dodávkou tovaru alebo služieb uskutočňuje programátorské práce alebo odborné školenia, ak trvanie jeho vyslania na výkon práce nepresiahne celkovo 90 dní v kalendárnom roku"),
               New ReasonDefinition("PismN", "1008175", "§ 23a ods. 1 písm. n)", "ktorý je prijatý do pracovnoprávneho vzťahu na základe medzinárodnej zmluvy, ktorou je Slovenská republika viazaná a ktorá ustanovuje, že na prijatie štátneho príslušníka tretej krajiny do pracovnoprávneho vzťahu nie je potrebné povolenie na zamestnanie"),
               New ReasonDefinition("PismO", "1008176", "§ 23a ods. 1 písm. o)", "ktorý je rodinný príslušník člena diplomatickej misie, zamestnanca konzulárneho úradu alebo zamestnanca medzinárodnej vládnej organizácie so sídlom na území Slovenskej republiky, ak medzinárodná zmluva uzatvorená v mene vlády Slovenskej republiky zaručuje vzájomnosť"),
               New ReasonDefinition("PismP", "1008177", "§ 23a ods. 1 písm. p)", "ktorý je člen záchrannej jednotky a poskytuje pomoc na základe medzištátnej dohody o vzájomnej pomoci pri odstraňovaní následkov havárií a živelných pohrôm a v prípadoch humanitárnej pomoci"),
               New ReasonDefinition("PismR", "1008178", "§ 23a ods. 1 písm. r)", "ktorý je príslušník ozbrojených síl alebo civilnej zložky ozbrojených síl vysielajúceho štátu"),
               New ReasonDefinition("PismS", "1008179", "§ 23a ods. 1 písm. s)", "ktorý vykonáva odbornú prax alebo odborný výcvik podľa osobitných predpisov v školách alebo školských zariadeniach"),
               New ReasonDefinition("PismT", "1008180", "§ 23a ods. 1 písm. t)", "ktorý úspešne absolvoval štúdium na strednej škole alebo štúdium na vysokej škole na území Slovenskej republiky, a ktorý má oprávnený pobyt na území Slovenskej republiky alebo má prijatú žiadosť o udelenie prechodného pobytu na účel zamestnania spolu so všetkými náležitosťami podľa osobitného predpisu"),
               New ReasonDefinition("PismU", "1008181", "§ 23a ods. 1 písm. u)", "ktorý nedovŕšil 26 rokov veku a ktorý bude zamestnávaný príležitostnými a časovo obmedzenými prácami v rámci výmeny medzi školami alebo v rámci programov pre mládež alebo programov pre vzdelávanie, ktorých sa Slovenská republika zúčastňuje"),
               New ReasonDefinition("PismV", "1008182", "§ 23a ods. 1 písm. v)", "ktorého vyslal zamestnávateľ so sídlom v členskom štáte Európskej únie v rámci poskytovania služieb zabezpečovaných týmto zamestnávateľom"),
               New ReasonDefinition("PismW", "1008183", "§ 23a ods. 1 písm. w)", "ktorý je spoločník obchodnej spoločnosti, štatutárny orgán obchodnej spoločnosti alebo člen štatutárneho orgánu obchodnej spoločnosti, ktorý plní úlohy pre obchodnú spoločnosť, ktorej bola poskytnutá investičná pomoc, vykonávaním činností, a to počas obdobia, na ktoré bolo vydané rozhodnutie o poskytnutí investičnej pomoci"),
               New ReasonDefinition("PismX", "1008184", "§ 23a ods. 1 písm. x)", "ktorý pre obchodnú spoločnosť, ktorej bola poskytnutá investičná pomoc, zabezpečuje na základe obchodnej zmluvy dodávky tovaru alebo služieb a tento tovar dodáva alebo uskutočňuje montáž, záručné a opravárenské práce, práce týkajúce sa nastavenia systémov výrobných zariadení, programátorské práce alebo odborné školenia, a to počas obdobia, na ktoré bolo vydané rozhodnutie o poskytnutí investičnej pomoci"),
               New ReasonDefinition("PismY", "1008185", "§ 23a ods. 1 písm. y)", "ktorý je zamestnaný v medzinárodnej doprave, ak je na výkon práce vyslaný svojím zahraničným zamestnávateľom"),
               New ReasonDefinition("PismZ1", "1008186", "§ 23a ods. 1 písm. z) 1.", "ktorý vykonáva činnosť pre právnickú osobu, ktorej bolo vydané osvedčenie o významnej investícii, a ktorý riadi túto právnickú osobu alebo jej organizačnú zložku"),
               New ReasonDefinition("PismZ2", "1008187", "§ 23a ods. 1 písm. z) 2.", "ktorý vykonáva činnosť pre právnickú osobu, ktorej bolo vydané osvedčenie o významnej investícii, a ktorý má mimoriadne odborné vedomosti, zručnosti, schopnosti alebo poznatky nevyhnutné na prevádzku spoločnosti, výskumné techniky alebo manažment, ak vykonávanie tejto činnosti nepresiahne celkovo 90 dní v kalendárnom roku"),
               New ReasonDefinition("PismAA", "1008188", "§ 23a ods. 1 písm. aa)", "ktorý je akreditovaný v oblasti oznamovacích prostriedkov"),
               New ReasonDefinition("PismAB", "1008189", "§ 23a ods. 1 písm. ab)", "ktorému bol predĺžený tolerovaný pobyt z dôvodu, že je obeťou obchodovania s ľuďmi"),
               New ReasonDefinition("PismAC", "1008190", "§ 23a ods. 1 písm. ac)", "ktorému bol udelený tolerovaný pobyt z dôvodu rešpektovania jeho súkromného a rodinného života"),
               New ReasonDefinition("PismAD", "1008191", "§ 23a ods. 1 písm. ad)", "ktorému bol udelený tolerovaný pobyt z dôvodu nelegálneho zamestnávania za osobitne vykorisťujúcich pracovných podmienok, ak je jeho prítomnosť nevyhnutná na účely trestného konania"),
               New ReasonDefinition("PismAE", "1008192", "§ 23a ods. 1 písm. ae)", "ktorý vykonáva duchovenskú činnosť z poverenia registrovanej cirkvi alebo náboženskej spoločnosti"),
               New ReasonDefinition("PismAF1", "1008193", "§ 23a ods. 1 písm. af) 1.", "ktorý má udelené národné vízum a na ktorého sa vzťahuje program pracovnej dovolenky, ktorý schválila vláda Slovenskej republiky"),
               New ReasonDefinition("PismAF2", "1008194", "§ 23a ods. 1 písm. af) 2.", "ktorý má udelené národné vízum a ktorý sa podieľa na realizácii filmového projektu na území Slovenskej republiky"),
               New ReasonDefinition("PismAF3", "1008195", "§ 23a ods. 1 písm. af) 3.", "ktorý má udelené národné vízum a ide o záujem Slovenskej republiky, ktorý schválila vláda Slovenskej republiky, ak písmeno e) neustanovuje inak"),
               New ReasonDefinition("PismAG1", "1008196", "§ 23a ods. 1 písm. ag) 1.", "ktorý u neho dočasne pôsobí na základe mobility od zamestnávateľa v členskom štáte Európskej únie v rámci vnútropodnikového presunu"),
               New ReasonDefinition("PismAG2", "1008197", "§ 23a ods. 1 písm. ag) 2.", "ktorý u neho dočasne pôsobí na základe mobility, ktorý vykonáva výskum a vývoj na základe dohody o hosťovaní alebo ktorého pedagogická činnosť nepresiahne celkovo 50 dní v kalendárnom roku"),
               New ReasonDefinition("PismAH", "1008198", "§ 23a ods. 1 písm. ah)", "ktorého výkon práce u všetkých zamestnávateľov nepresiahne 80 hodín mesačne, ak ide o študenta vysokej školy, ktorý sa na území Slovenskej republiky zdržiava na základe mobility"),
               New ReasonDefinition("PismAI", "1008199", "§ 23a ods. 1 písm. ai)", "ktorý pre centrum podnikových služieb poskytuje odborné školenia, ak trvanie jeho pracovnoprávneho vzťahu s centrom podnikových služieb nepresiahne celkovo 90 dní v kalendárnom roku"),
               New ReasonDefinition("PismAJ", "1008200", "§ 23a ods. 1 písm. aj)", "ktorý podal žiadosť o obnovenie prechodného pobytu, ktorý oprávňuje zamestnávateľa zamestnávať štátneho príslušníka tretej krajiny, s dostatočným časovým predstihom pred uplynutím platnosti tohto prechodného pobytu, a to v období od uplynutia platnosti tohto prechodného pobytu do právoplatného skončenia konania o obnovenie prechodného pobytu; dostatočným časovým predstihom sa rozumie obdobie zodpovedajúce najmenej dĺžke lehoty na rozhodnutie o žiadosti o obnovenie prechodného pobytu podľa osobitného predpisu"),
               New ReasonDefinition("PismA3", "1008201", "§ 23a ods. 1 písm. a) 3.", "štátny príslušník tretej krajiny oznámil zamestnávateľa, u ktorého vykonáva vysokokvalifikované zamestnanie, podľa osobitného predpisu, po uplynutí 12 mesiacov výkonu vysokokvalifikovaného zamestnania na základe modrej karty"),
               New ReasonDefinition("PismA4", "1008202", "§ 23a ods. 1 písm. a) 4.", "na základe žiadosti o obnovenie modrej karty podanej po 12 mesiacoch výkonu vysokokvalifikovaného zamestnania na základe modrej karty a štátny príslušník tretej krajiny uviedol tohto zamestnávateľa v žiadosti o obnovenie modrej karty")}

    ''' <summary>
    ''' Residence-purpose codelist items. FindResidencePurpose returns the first entry whose code or
    ''' whitespace-collapsed text matches the card's TypUcelPobytu, so the stored value may be
    ''' either the code or the exact label.
    ''' </summary>
    Private Shared ReadOnly ResidencePurposes As ResidencePurposeDefinition() _
            = {New ResidencePurposeDefinition("1155005", "Prechodný pobyt - výskum a vývoj"),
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
               New ResidencePurposeDefinition("1155040", "Pobyt na základe bezvízovej dohody - zlúčenie rodiny k mobilitným pracovníkom"),
               New ResidencePurposeDefinition("1155098", "Pracovnoprávny vzťah do 90 dní bez udelenia prechodného pobytu"),
               New ResidencePurposeDefinition("1155099", "Vyslanie do 90 dní bez udelenia prechodného pobytu")}

    ''' <summary>
    ''' Private constructor: every member is Shared, so the class is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns the full path of the written file. Throws ArgumentException or
    ''' DirectoryNotFoundException for a bad directory, and InformacnaKartaXmlExportException for
    ''' source or schema errors. When xsdPath is given, it replaces the embedded schema.
    ''' </summary>
    Public Shared Function Export(karta As tPamInfoKartaObcanEU, targetDirectory As String, Optional xsdPath As String = Nothing) As String
        If String.IsNullOrWhiteSpace(targetDirectory) Then Throw New ArgumentException("Nie je zadaný cieľový priečinok.", NameOf(targetDirectory))
        ' The directory checks come before any building, so an unusable target fails before the
        ' document work starts.
        If Not Directory.Exists(targetDirectory) Then Throw New DirectoryNotFoundException(String.Format("Cieľový priečinok neexistuje: {0}", targetDirectory))

        ' CreateDocument throws on invalid source data, so the steps below only see a card that
        ' passed ValidateSource.
        Dim doc As XDocument = CreateDocument(karta)
        ' The same text that is validated next is the text written to disk, so the file content is
        ' exactly what was checked.
        Dim xmlText As String = Serialize(doc)
        Dim errors As List(Of String) = ValidateXml(xmlText, xsdPath)
        ' Nothing is written when validation reports errors, so an invalid file never reaches the
        ' target directory. All collected messages travel in the exception.
        If errors.Count > 0 Then Throw New InformacnaKartaXmlExportException("XML informačnej karty nie je platné podľa XSD schémy 1.14.", errors)

        ' File.WriteAllText overwrites an existing file of the same name, so exporting the same
        ' employment twice replaces the earlier file.
        Dim targetPath As String = Path.Combine(targetDirectory, CreateFileName(karta))
        ' UTF8Encoding(False) writes no byte order mark, matching the encoding Serialize used, so
        ' the declared utf-8 encoding agrees with the bytes.
        File.WriteAllText(targetPath, xmlText, New UTF8Encoding(False))
        Return targetPath
    End Function

    ''' <summary>
    ''' Public entry that also runs ValidateSource, so a caller building only the document gets the
    ''' same exception as Export. Rejecting input first matters because the builders dereference
    ''' nested properties without null checks.
    ''' </summary>
    Public Shared Function CreateDocument(karta As tPamInfoKartaObcanEU) As XDocument
        Dim errors As List(Of String) = ValidateSource(karta)
        If errors.Count > 0 Then Throw New InformacnaKartaXmlExportException("Informačnú kartu nie je možné exportovať.", errors)

        ' A String converts implicitly to XNamespace, and every element name below is formed as ns
        ' plus the local name.
        Dim ns As XNamespace = SchemaNamespace
        Dim employee As tPamKmen = karta.PracPomer.Zamestnanec
        ' Single() cannot fail here, because ValidateSource has already rejected both zero and
        ' several selected reasons.
        Dim selectedReason As ReasonDefinition = GetSelectedReason(karta)
        ' StopperIE is a fixed value of 1. The reason's paragraph label becomes the codelist
        ' ItemName, and its full text goes into a separate sibling element.
        Dim root As New XElement(ns + "eform",
                                 New XElement(ns + "StopperIE", "1"),
                                 CreateApplicant(ns, karta, employee),
                                 New XElement(ns + "DovodPovoleniaVynimky",
                                              CreateCodelist(ns, ExemptionReasonCodelist, selectedReason.Code, selectedReason.Paragraph)),
                                 New XElement(ns + "DovodPovoleniaVynimkyText", selectedReason.FullText))

        ' TypUcelPobytu is optional: a blank value yields Nothing and no element, and an unknown
        ' non-blank value was already rejected in ValidateSource. The special value x produces a
        ' codelist item with an empty code and the name x.
        Dim purpose As ResidencePurposeDefinition = FindResidencePurpose(karta.TypUcelPobytu)
        If purpose IsNot Nothing Then
            root.Add(New XElement(ns + "TypUcelPobytu", CreateCodelist(ns, ResidencePurposeCodelist, purpose.Code, purpose.Text)))
        End If

        ' The order of the Add calls fixes the element order in the output: permit number,
        ' residence date, employment, employer, then the two closing markers. The permit number is
        ' trimmed, cut to 4000 characters and omitted when blank.
        AddOptionalElement(root, ns + "CisloPovoleniaPobytu", employee.CisloPovoleniaNaPobytSR, 4000)
        ' A default Date counts as unset, so DatumPobytu is omitted rather than written as
        ' 0001-01-01.
        If HasDate(karta.PobytVSRod) Then root.Add(New XElement(ns + "DatumPobytu", FormatDate(karta.PobytVSRod)))
        root.Add(CreateEmployment(ns, karta))
        root.Add(CreateEmployer(ns, karta))
        root.Add(New XElement(ns + "StopperDatum", "1"))
        root.Add(New XElement(ns + "PovoleneOdoslanie", "1"))

        ' Declares version 1.0 with utf-8 and leaves out the standalone attribute.
        Return New XDocument(New XDeclaration("1.0", "utf-8", Nothing), root)
    End Function

    ''' <summary>
    ''' Adds the schema to schemas and returns True, or records a message in errors and returns
    ''' False. An explicit xsdPath takes precedence. A non-blank path that does not exist fails
    ''' without falling back to the embedded resource.
    ''' </summary>
    Private Shared Function AddSchema(schemas As XmlSchemaSet,
                                      xsdPath As String,
                                      errors As List(Of String)) As Boolean
        If Not String.IsNullOrWhiteSpace(xsdPath) Then
            If Not File.Exists(xsdPath) Then
                errors.Add(String.Format("XSD schéma neexistuje: {0}", xsdPath))
                Return False
            End If
            schemas.Add(SchemaNamespace, xsdPath)
            Return True
        End If

        ' Without an explicit path, the schema comes from the manifest resources of the assembly
        ' that contains this class.
        Dim resourceAssembly As Assembly = GetType(InformacnaKartaXmlExporter).Assembly
        Using schemaStream As Stream = resourceAssembly.GetManifestResourceStream(SchemaResourceName)
            If schemaStream Is Nothing Then
                errors.Add("V zostavení chýba vložená XSD schéma informačnej karty pre tretiu krajinu 1.14.")
                Return False
            End If

            ' DTD processing is prohibited and no resolver is set, so the reader does not fetch
            ' external resources while reading the schema. XmlSchemaSet.Add reads the schema at
            ' once, which lets the Using blocks close the reader and stream right after.
            Dim readerSettings As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing}
            Using reader As XmlReader = XmlReader.Create(schemaStream, readerSettings)
                schemas.Add(SchemaNamespace, reader)
            End Using
        End Using

        Return True
    End Function

    ''' <summary>
    ''' Collects a readable message for every problem rather than stopping at the first. The early
    ''' returns cover only structural gaps (no card, not a third-country national, no employment, no
    ''' employee), because the later checks dereference those objects. An empty list means the
    ''' fields checked here are present for the builders.
    ''' </summary>
    Private Shared Function ValidateSource(karta As tPamInfoKartaObcanEU) As List(Of String)
        Dim errors As New List(Of String)
        If karta Is Nothing Then
            errors.Add("Nie je vybraná informačná karta.")
            Return errors
        End If

        ' Only third-country nationals are supported, so EU citizens are refused before any other
        ' check runs.
        If Not karta.ObcanTretejKrajiny Then
            errors.Add("Dodaná XSD schéma je určená len pre štátneho príslušníka tretej krajiny. Pre občana EÚ je potrebná samostatná XSD schéma.")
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
        ' Any value other than the two named enum members counts as missing. This is what lets
        ' CreateApplicant map the sex with a simple two-way If.
        If employee.Pohlavie <> enumPohlavie.Muž AndAlso employee.Pohlavie <> enumPohlavie.Žena Then errors.Add("Nie je zadané pohlavie zamestnanca.")
        If Not HasDate(employee.DatumNarodenia) Then errors.Add("Nie je zadaný dátum narodenia zamestnanca.")
        If employee.StatObcianstvo Is Nothing Then errors.Add("Nie je zadané štátne občianstvo zamestnanca.")
        AddRequiredTextError(errors, employee.CisloCestovnehoPasu, "Číslo cestovného pasu")
        If employee.PasVydanyStatom Is Nothing Then errors.Add("Nie je zadaný štát, ktorý vydal cestovný pas.")
        ' Education must map through GetEducationCode to a non-empty code. A record with an
        ' unsupported letter is reported the same way as a missing record.
        If employee.StatisNajvyssieVzdelanie Is Nothing OrElse String.IsNullOrWhiteSpace(GetEducationCode(employee.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod)) Then errors.Add("Nie je zadané podporované najvyššie dosiahnuté vzdelanie zamestnanca.")

        ' Exactly one reason flag must be set. Zero and several produce different messages, and
        ' both keep GetSelectedReason's Single() from ever being reached.
        Dim reasons As List(Of ReasonDefinition) = GetSelectedReasons(karta)
        If reasons.Count = 0 Then
            errors.Add("Nie je vybraný dôvod povolenia výnimky podľa § 23a ods. 1.")
        ElseIf reasons.Count > 1 Then
            errors.Add("Pre XML export musí byť vybraný práve jeden dôvod povolenia výnimky.")
        End If

        ' A blank residence purpose is allowed, but a non-blank value must match a table entry or
        ' the literal x.
        If Not String.IsNullOrWhiteSpace(karta.TypUcelPobytu) AndAlso FindResidencePurpose(karta.TypUcelPobytu) Is Nothing Then
            errors.Add(String.Format("Typ/účel pobytu '{0}' nie je v číselníku XSD schémy.", karta.TypUcelPobytu.Trim()))
        End If

        ' The start date and the ISCO-08 occupation are required, because CreateEmployment writes
        ' both without checking them.
        If Not HasDate(karta.PracPomer.Zaciatok) Then errors.Add("Nie je zadaný deň nástupu do zamestnania.")
        If karta.PracPomer.StatisISCO08 Is Nothing Then errors.Add("Nie je zadaná profesia SK ISCO-08.")

        ' The employer's billing address serves as its seat and is always checked, with street and
        ' postal code required. ValidateAddress itself reports the address when it is null.
        Dim employer As tOrganizacia = karta.PracPomer.Zamestnavatel
        If employer Is Nothing Then
            errors.Add("Nie je zadaný zamestnávateľ.")
        Else
            AddRequiredTextError(errors, employer.Nazov, "Názov zamestnávateľa")
            AddRequiredTextError(errors, employer.ICO, "IČO zamestnávateľa")
            ValidateAddress(errors, employer.FakturacnaAdresa, "Sídlo zamestnávateľa", True, True)
        End If

        ' Optional addresses are checked only when present. The Slovak residence needs a street
        ' and a postal code, while the foreign residence and the workplace need only state and
        ' municipality.
        If karta.AdresaPobytuSR IsNot Nothing Then ValidateAddress(errors, karta.AdresaPobytuSR, "Adresa pobytu v SR", True, True)
        If karta.TrvalyPobytZahranicie IsNot Nothing Then ValidateAddress(errors, karta.TrvalyPobytZahranicie, "Trvalý pobyt v zahraničí", False, False)
        If karta.AdresaMiestaVykonu IsNot Nothing Then ValidateAddress(errors, karta.AdresaMiestaVykonu, "Miesto výkonu práce", False, False)

        Return errors
    End Function

    ''' <summary>
    ''' Appends one message per missing part. A null address yields a single message and skips the
    ''' field checks. Captions are prefixed so that several addresses can be told apart in one error
    ''' list.
    ''' </summary>
    Private Shared Sub ValidateAddress(errors As List(Of String),
                                       address As tAdresa,
                                       caption As String,
                                       requirePostalCode As Boolean,
                                       requireStreet As Boolean)
        If address Is Nothing Then
            errors.Add(String.Format("Nie je zadaná položka: {0}.", caption))
            Return
        End If
        If address.Stat Is Nothing Then errors.Add(String.Format("{0}: nie je zadaný štát.", caption))
        AddRequiredTextError(errors, address.Mesto, String.Format("{0} – obec/mesto", caption))
        If requireStreet Then AddRequiredTextError(errors, address.Ulica, String.Format("{0} – ulica", caption))
        If requirePostalCode Then AddRequiredTextError(errors, address.PSC, String.Format("{0} – PSČ", caption))
    End Sub

    ''' <summary>
    ''' Builds the Ziadatel element from the employee. It relies on ValidateSource having ensured
    ''' name, sex, birth date, citizenship, passport and education.
    ''' </summary>
    Private Shared Function CreateApplicant(ns As XNamespace,
                                            karta As tPamInfoKartaObcanEU,
                                            employee As tPamKmen) As XElement
        ' IdentifierType is always codelist item 9. IdentifierValue is appended inside ID only
        ' when a value exists, so it always follows IdentifierType.
        Dim personData As New XElement(ns + "PhysicalPerson",
                                       New XElement(ns + "ID",
                                                    New XElement(ns + "IdentifierType",
                                                                 CreateCodelist(ns, IdentifierTypeCodelist, "9", "Rodné číslo"))),
                                       New XElement(ns + "PersonName",
                                                    New XElement(ns + "GivenName", Truncate(employee.Meno, 255)),
                                                    New XElement(ns + "FamilyName", Truncate(employee.Priezvisko, 255))),
                                       New XElement(ns + "Sex",
                                                    CreateCodelist(ns,
                                                                   SexCodelist,
                                                                   If(employee.Pohlavie = enumPohlavie.Muž, "1", "2"),
                                                                   If(employee.Pohlavie = enumPohlavie.Muž, "Muž", "Žena"))),
                                       New XElement(ns + "Birth",
                                                    New XElement(ns + "DateOfBirth", FormatDate(employee.DatumNarodenia))),
                                       New XElement(ns + "Citizenship",
                                                    CreateCodelist(ns, CitizenshipCodelist, employee.StatObcianstvo.StatKod, employee.StatObcianstvo.Stat)))

        ' The value is trimmed, cut to 11 characters and skipped when blank, which leaves ID
        ' holding the type alone.
        Dim identifier As String = Truncate(employee.RodneCislo, 11)
        If Not String.IsNullOrWhiteSpace(identifier) Then
            personData.Element(ns + "ID").Add(New XElement(ns + "IdentifierValue", identifier))
        End If

        ' The passport number is normalized to uppercase letters and digits. The education item
        ' code comes from GetEducationCode, while the item name is the record's own text.
        Dim applicant As New XElement(ns + "Ziadatel",
                                      New XElement(ns + "PersonData", personData),
                                      New XElement(ns + "CisloPasu", NormalizePassport(employee.CisloCestovnehoPasu)),
                                      New XElement(ns + "StatPasu", CreateCodelist(ns, CountryCodelist, employee.PasVydanyStatom.StatKod, employee.PasVydanyStatom.Stat)),
                                      New XElement(ns + "Vzdelanie", CreateCodelist(ns, EducationCodelist, GetEducationCode(employee.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod), employee.StatisNajvyssieVzdelanie.NajvyssieVzdelanie)))

        ' Residence sub-elements are appended after Vzdelanie, and only for addresses that exist:
        ' the Slovak residence first, then the foreign one.
        If karta.AdresaPobytuSR IsNot Nothing Then applicant.Add(CreateSlovakResidence(ns, karta.AdresaPobytuSR))
        If karta.TrvalyPobytZahranicie IsNot Nothing Then applicant.Add(CreateForeignResidence(ns, karta.TrvalyPobytZahranicie))

        Return applicant
    End Function

    ''' <summary>
    ''' Builds PobytVSR. Street and postal code are always written, because ValidateSource requires
    ''' them whenever this address is present. Region and County are inlined and may be Nothing;
    ''' LINQ to XML ignores Nothing content, so blank ones leave no element.
    ''' </summary>
    Private Shared Function CreateSlovakResidence(ns As XNamespace, address As tAdresa) As XElement
        Dim adresa As New XElement(ns + "PhysicalAddress",
                                   CreateCountry(ns, address),
                                   CreateOptionalRegion(ns, address),
                                   CreateOptionalCounty(ns, address),
                                   CreateMunicipality(ns, address),
                                   New XElement(ns + "StreetName", Truncate(address.Ulica, 100)))
        ' The registration number keeps only its digits and is omitted when none remain. For
        ' example, 12/A becomes 12, and A alone produces no element.
        AddOptionalElement(adresa, ns + "PropertyRegistrationNumber", DigitsOnly(address.Supisne), 10)
        AddOptionalElement(adresa, ns + "BuildingNumber", address.Orientacne, 20)
        ' The postal code keeps only digits, and at most the first five. For example, 811 01
        ' becomes 81101.
        adresa.Add(New XElement(ns + "DeliveryAddress", New XElement(ns + "PostalCode", Truncate(DigitsOnly(address.PSC), 5))))
        adresa.Add(CreateAddressType(ns, "200001", "Kontaktná adresa"))

        Return New XElement(ns + "PobytVSR",
                            New XElement(ns + "Priznak", "true"),
                            New XElement(ns + "PersonData", adresa))
    End Function

    ''' <summary>
    ''' Builds TPVZ for a permanent foreign address. Unlike the Slovak residence, street and postal
    ''' code are optional here.
    ''' </summary>
    Private Shared Function CreateForeignResidence(ns As XNamespace, address As tAdresa) As XElement
        Dim adresa As New XElement(ns + "PhysicalAddress",
                                   CreateCountry(ns, address),
                                   CreateOptionalRegion(ns, address),
                                   CreateOptionalCounty(ns, address),
                                   CreateMunicipality(ns, address))
        AddOptionalElement(adresa, ns + "StreetName", address.Ulica, 100)
        AddOptionalElement(adresa, ns + "BuildingNumber", address.Orientacne, 20)

        ' The postal code is written only when 4 to 8 digits remain after stripping non-digits.
        ' 10115 is written, while AB1 2CD leaves only 12 and is dropped.
        Dim postalCode As String = DigitsOnly(address.PSC)
        If postalCode.Length >= 4 AndAlso postalCode.Length <= 8 Then adresa.Add(New XElement(ns + "DeliveryAddress", New XElement(ns + "PostalCode", postalCode)))
        adresa.Add(CreateAddressType(ns, "100001", "Trvalý pobyt"))

        Return New XElement(ns + "TPVZ",
                            New XElement(ns + "Priznak", "true"),
                            New XElement(ns + "PersonData", adresa))
    End Function

    ''' <summary>
    ''' Od uses the required start date, and Do is added only when an expected end date is set.
    ''' Occupation comes from the ISCO-08 record, and the free-text profession is optional and
    ''' capped at 255 characters.
    ''' </summary>
    Private Shared Function CreateEmployment(ns As XNamespace, karta As tPamInfoKartaObcanEU) As XElement
        Dim pPVztah As New XElement(ns + "PPVztah", New XElement(ns + "Od", FormatDate(karta.PracPomer.Zaciatok)))
        If HasDate(karta.PredpokladanyKoniec) Then pPVztah.Add(New XElement(ns + "Do", FormatDate(karta.PredpokladanyKoniec)))
        pPVztah.Add(New XElement(ns + "Occupation", CreateCodelist(ns, OccupationCodelist, karta.PracPomer.StatisISCO08.Kod, karta.PracPomer.StatisISCO08.Popis)))
        AddOptionalElement(pPVztah, ns + "ProfesiaText", karta.ProfesiaText, 255)
        Return pPVztah
    End Function

    ''' <summary>
    ''' Builds Zamestnavatel. The employer type is always item PO, so PersonData always describes a
    ''' corporate body.
    ''' </summary>
    Private Shared Function CreateEmployer(ns As XNamespace, karta As tPamInfoKartaObcanEU) As XElement
        Dim employer As tOrganizacia = karta.PracPomer.Zamestnavatel
        ' A DruhZamestnania code of exactly 009 selects contract item 20 with its agreement name.
        ' Anything else, including a missing DruhZamestnania, selects item 10.
        Dim isAok As Boolean = karta.PracPomer.DruhZamestnania IsNot Nothing AndAlso karta.PracPomer.DruhZamestnania.DruhZamestnania = "009"
        Dim contractCode As String = If(isAok, "20", "10")
        Dim contractName As String = If(isAok, "Dohoda o práci vykonávanej mimo pracovného pomeru", "Pracovná zmluva")
        ' Here IdentifierValue comes before IdentifierType inside ID, the reverse of the
        ' applicant's ID, and the type is always item 7.
        Dim personData As New XElement(ns + "PersonData",
                                       New XElement(ns + "CorporateBody", New XElement(ns + "CorporateBodyFullName", Truncate(employer.Nazov, 255))),
                                       New XElement(ns + "ID",
                                                    New XElement(ns + "IdentifierValue", NormalizeIco(employer.ICO)),
                                                    New XElement(ns + "IdentifierType", CreateCodelist(ns, IdentifierTypeCodelist, "7", "IČO (Identifikačné číslo organizácie)"))),
                                       CreateEmployerAddress(ns, employer.FakturacnaAdresa))

        Dim employerElement As New XElement(ns + "Zamestnavatel",
                                            New XElement(ns + "FormaVztahu", CreateCodelist(ns, EmploymentFormCodelist, contractCode, contractName)),
                                            New XElement(ns + "Typ", CreateCodelist(ns, EmployerTypeCodelist, "PO", "Právnická osoba")),
                                            New XElement(ns + "PO", personData))

        ' The workplace and the contact person are appended after PO, and only when available.
        ' CreateContact returns Nothing for an incomplete contact.
        If karta.AdresaMiestaVykonu IsNot Nothing Then employerElement.Add(CreateWorkplace(ns, karta.AdresaMiestaVykonu, karta.DoplnenieMiestaVykonu))
        Dim contactPerson As XElement = CreateContact(ns, karta.KontaktnaOsoba)
        If contactPerson IsNot Nothing Then employerElement.Add(contactPerson)

        Return employerElement
    End Function

    ''' <summary>
    ''' Builds the seat address. County is always present and falls back to the municipality, and
    ''' the street is always written. The postal code loses its whitespace but keeps letters, up to
    ''' 10 characters.
    ''' </summary>
    Private Shared Function CreateEmployerAddress(ns As XNamespace, address As tAdresa) As XElement
        Dim adresa As New XElement(ns + "PhysicalAddress",
                                   CreateCountry(ns, address),
                                   CreateRequiredCounty(ns, address),
                                   CreateMunicipality(ns, address))
        ' When present, Region comes after Municipality here, unlike the residence builders, which
        ' place it before County.
        If Not String.IsNullOrWhiteSpace(address.Kraj) Then adresa.Add(New XElement(ns + "Region", New XElement(ns + "NonCodelistData", Truncate(address.Kraj, 100))))
        adresa.Add(New XElement(ns + "StreetName", Truncate(address.Ulica, 100)))
        AddOptionalElement(adresa, ns + "PropertyRegistrationNumber", DigitsOnly(address.Supisne), 10)
        AddOptionalElement(adresa, ns + "BuildingNumber", address.Orientacne, 20)
        adresa.Add(New XElement(ns + "DeliveryAddress", New XElement(ns + "PostalCode", Truncate(RemoveWhitespace(address.PSC), 10))))
        adresa.Add(CreateAddressType(ns, "100101", "Sídlo právnickej osoby"))
        Return adresa
    End Function

    ''' <summary>
    ''' Builds MiestoVykonu. Only country, county and municipality are always present. Street,
    ''' numbers and postal code are optional, and the extra text is cut to 255 characters.
    ''' </summary>
    Private Shared Function CreateWorkplace(ns As XNamespace, address As tAdresa, additionalInformation As String) As XElement
        Dim adresa As New XElement(ns + "PhysicalAddress",
                                   CreateCountry(ns, address),
                                   CreateOptionalRegion(ns, address),
                                   CreateRequiredCounty(ns, address),
                                   CreateMunicipality(ns, address))
        AddOptionalElement(adresa, ns + "StreetName", address.Ulica, 100)
        AddOptionalElement(adresa, ns + "PropertyRegistrationNumber", DigitsOnly(address.Supisne), 10)
        AddOptionalElement(adresa, ns + "BuildingNumber", address.Orientacne, 20)
        ' The blank check runs on the raw value, so a postal code made only of whitespace is
        ' skipped.
        If Not String.IsNullOrWhiteSpace(address.PSC) Then adresa.Add(New XElement(ns + "DeliveryAddress", New XElement(ns + "PostalCode", Truncate(RemoveWhitespace(address.PSC), 10))))
        adresa.Add(CreateAddressType(ns, "100104", "Adresa miesta výkonu odbornej činnosti"))

        Dim place As New XElement(ns + "MiestoVykonu", New XElement(ns + "PersonData", adresa))
        AddOptionalElement(place, ns + "DalsieInfo", additionalInformation, 255)
        Return place
    End Function

    ''' <summary>
    ''' Returns Nothing unless the contact has a given name, a family name, a mail object with a
    ''' non-blank address and a phone with a number. A partial contact is left out rather than
    ''' written incomplete.
    ''' </summary>
    Private Shared Function CreateContact(ns As XNamespace, contact As tOsoba) As XElement
        If contact Is Nothing OrElse String.IsNullOrWhiteSpace(contact.Meno) OrElse String.IsNullOrWhiteSpace(contact.Priezvisko) OrElse contact.Mail Is Nothing Then Return Nothing
        ' Mobil takes precedence, and Telefon is used only when Mobil is Nothing. Either way, the
        ' telephone type is written as item 2.
        Dim phone As tKomunikacneCislo = If(contact.Mobil, contact.Telefon)
        If phone Is Nothing OrElse String.IsNullOrWhiteSpace(phone.Cislo) OrElse String.IsNullOrWhiteSpace(contact.Mail.Cislo) Then Return Nothing

        Return New XElement(ns + "KontaktnaOsoba",
                            New XElement(ns + "PersonData",
                                         New XElement(ns + "PhysicalPerson",
                                                      New XElement(ns + "PersonName",
                                                                   New XElement(ns + "GivenName", Truncate(contact.Meno, 255)),
                                                                   New XElement(ns + "FamilyName", Truncate(contact.Priezvisko, 255)))),
                                         New XElement(ns + "TelephoneAddress",
                                                      New XElement(ns + "TelephoneType", CreateCodelist(ns, TelephoneTypeCodelist, "2", "Mobil")),
                                                      New XElement(ns + "Number", New XElement(ns + "FormattedNumber", NormalizePhone(phone.Cislo)))),
                                         New XElement(ns + "ElectronicAddress", New XElement(ns + "InternetAddress", Truncate(contact.Mail.Cislo.Trim(), 250)))))
    End Function

    ''' <summary>
    ''' Assumes address.Stat is set, which ValidateAddress checks for every address that reaches
    ''' this method.
    ''' </summary>
    Private Shared Function CreateCountry(ns As XNamespace, address As tAdresa) As XElement
        Return New XElement(ns + "Country", CreateCodelist(ns, CountryCodelist, address.Stat.StatKod, address.Stat.Stat))
    End Function

    Private Shared Function CreateAddressType(ns As XNamespace, itemCode As String, itemName As String) As XElement
        Return New XElement(ns + "AddressType", New XElement(ns + "AddressClass", CreateCodelist(ns, AddressTypeCodelist, itemCode, itemName)))
    End Function

    ''' <summary>
    ''' Returns Nothing for a blank region, so callers can inline the result in XElement
    ''' constructors, which ignore Nothing content.
    ''' </summary>
    Private Shared Function CreateOptionalRegion(ns As XNamespace, address As tAdresa) As XElement
        If String.IsNullOrWhiteSpace(address.Kraj) Then Return Nothing
        Return New XElement(ns + "Region", New XElement(ns + "NonCodelistData", Truncate(address.Kraj, 100)))
    End Function

    ''' <summary>
    ''' Same pattern as CreateOptionalRegion, applied to the district.
    ''' </summary>
    Private Shared Function CreateOptionalCounty(ns As XNamespace, address As tAdresa) As XElement
        If String.IsNullOrWhiteSpace(address.Okres) Then Return Nothing
        Return New XElement(ns + "County", New XElement(ns + "NonCodelistData", Truncate(address.Okres, 100)))
    End Function

    ''' <summary>
    ''' Always returns a County, using the municipality when the district is blank, and the same
    ''' text fills both ItemCode and ItemName. For example, a blank Okres with Mesto set to Nitra
    ''' gives Nitra in both.
    ''' </summary>
    Private Shared Function CreateRequiredCounty(ns As XNamespace, address As tAdresa) As XElement
        Dim countyName As String = If(String.IsNullOrWhiteSpace(address.Okres), address.Mesto, address.Okres)
        Return New XElement(ns + "County", CreateCodelist(ns, CountyCodelist, Truncate(countyName, 100), Truncate(countyName, 100)))
    End Function

    ''' <summary>
    ''' The municipality is written as free text under NonCodelistData, cut to 100 characters.
    ''' </summary>
    Private Shared Function CreateMunicipality(ns As XNamespace, address As tAdresa) As XElement
        Return New XElement(ns + "Municipality", New XElement(ns + "NonCodelistData", Truncate(address.Mesto, 100)))
    End Function

    ''' <summary>
    ''' Every codelist reference shares this shape. A null code or name becomes an empty element
    ''' rather than being omitted, and ItemName always carries Language sk.
    ''' </summary>
    Private Shared Function CreateCodelist(ns As XNamespace, codelistCode As String, itemCode As String, itemName As String) As XElement
        Return New XElement(ns + "Codelist",
                            New XElement(ns + "CodelistCode", codelistCode),
                            New XElement(ns + "CodelistItem",
                                         New XElement(ns + "ItemCode", If(itemCode, String.Empty)),
                                         New XElement(ns + "ItemName", New XAttribute("Language", "sk"), If(itemName, String.Empty))))
    End Function

    ''' <summary>
    ''' Checks every definition in table order and reads the named property from karta by
    ''' reflection. A name with no matching property is skipped, and CBool turns the property value
    ''' into the selection flag.
    ''' </summary>
    Private Shared Function GetSelectedReasons(karta As tPamInfoKartaObcanEU) As List(Of ReasonDefinition)
        Dim result As New List(Of ReasonDefinition)
        For Each reason As ReasonDefinition In ReasonDefinitions
            Dim reasonProperty As PropertyInfo = GetType(tPamInfoKartaObcanEU).GetProperty(reason.PropertyName)
            If reasonProperty IsNot Nothing AndAlso CBool(reasonProperty.GetValue(karta, Nothing)) Then result.Add(reason)
        Next
        Return result
    End Function

    Private Shared Function GetSelectedReason(karta As tPamInfoKartaObcanEU) As ReasonDefinition
        Return GetSelectedReasons(karta).Single()
    End Function

    ''' <summary>
    ''' Returns the first table entry whose code equals the trimmed value, ignoring case, or whose
    ''' text equals the value once whitespace runs are collapsed. For example, '  Trvalý pobyt -
    ''' azylant ' and '1155016' both give the 1155016 entry. The literal x, in either case, returns
    ''' a new definition with an empty code; anything else returns Nothing.
    ''' </summary>
    Private Shared Function FindResidencePurpose(value As String) As ResidencePurposeDefinition
        If String.IsNullOrWhiteSpace(value) Then Return Nothing
        Dim normalized As String = NormalizeComparison(value)
        For Each item As ResidencePurposeDefinition In ResidencePurposes
            If String.Equals(item.Code, value.Trim(), StringComparison.OrdinalIgnoreCase) OrElse
            String.Equals(NormalizeComparison(item.Text), normalized, StringComparison.OrdinalIgnoreCase) Then
                Return item
            End If
        Next
        If String.Equals(value.Trim(), "x", StringComparison.OrdinalIgnoreCase) Then Return New ResidencePurposeDefinition(String.Empty, "x")
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps the stored education letter, trimmed and upper-cased, to the item code written in the
    ''' education codelist. C maps to 13 and D to 12, E and G share 14, and an unknown or null
    ''' letter yields an empty string, which ValidateSource reports. For example, ' d ' becomes D
    ''' and then 12.
    ''' </summary>
    Private Shared Function GetEducationCode(sourceCode As String) As String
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
    ''' Writes through a MemoryStream with a BOM-less UTF-8 writer so the declaration states utf-8;
    ''' a StringWriter would make the writer declare utf-16. Decoding the bytes with the same
    ''' encoding gives text without a leading BOM character.
    ''' </summary>
    Private Shared Function Serialize(document As XDocument) As String
        Dim settings As XmlWriterSettings = New XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .Indent = True, .OmitXmlDeclaration = False, .NewLineChars = Environment.NewLine}
        Using buffer As New MemoryStream()
            Using writer As XmlWriter = XmlWriter.Create(buffer, settings)
                document.Save(writer)
            End Using
            ' ToArray runs after the inner Using has flushed and closed the writer, so all output
            ' is already in the buffer.
            Return settings.Encoding.GetString(buffer.ToArray())
        End Using
    End Function

    ''' <summary>
    ''' Formats IK_VznikPP_{number}_{surname}_{name}.xml and replaces each character listed by
    ''' Path.GetInvalidFileNameChars with an underscore. For example, number 15, surname A/B and
    ''' name C give IK_VznikPP_15_A_B_C.xml.
    ''' </summary>
    Private Shared Function CreateFileName(karta As tPamInfoKartaObcanEU) As String
        Dim employee As tPamKmen = karta.PracPomer.Zamestnanec
        Dim fileName As String = String.Format(CultureInfo.InvariantCulture, "IK_VznikPP_{0}_{1}_{2}.xml", karta.PracPomer.Cislo, employee.Priezvisko, employee.Meno)
        For Each invalidChar As Char In Path.GetInvalidFileNameChars()
            fileName = fileName.Replace(invalidChar, "_"c)
        Next
        Return fileName
    End Function

    ''' <summary>
    ''' Prefixes the message with line and position when the exception carries a positive line
    ''' number, and otherwise returns the bare message.
    ''' </summary>
    Private Shared Function FormatSchemaError(e As ValidationEventArgs) As String
        If e.Exception IsNot Nothing AndAlso e.Exception.LineNumber > 0 Then Return String.Format(CultureInfo.InvariantCulture, "Riadok {0}, pozícia {1}: {2}", e.Exception.LineNumber, e.Exception.LinePosition, e.Message)
        Return e.Message
    End Function

    ''' <summary>
    ''' The invariant culture keeps the yyyy-MM-dd form regardless of regional settings, and the
    ''' time part is dropped.
    ''' </summary>
    Private Shared Function FormatDate(value As Date) As String
        Return value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Nothing for a Date is the default value, midnight on 1 January of year 1, which this code
    ''' treats as not entered.
    ''' </summary>
    Private Shared Function HasDate(value As Date) As Boolean
        Return value <> Nothing
    End Function

    ''' <summary>
    ''' Whitespace-only text counts as missing, so its message is the same as for null.
    ''' </summary>
    Private Shared Sub AddRequiredTextError(errors As List(Of String),
                                            value As String,
                                            caption As String)
        If String.IsNullOrWhiteSpace(value) Then errors.Add(String.Format("Nie je zadaná položka: {0}.", caption))
    End Sub

    ''' <summary>
    ''' Trims the value and caps it at maximumLength, and adds nothing for null, empty or
    ''' whitespace-only input.
    ''' </summary>
    Private Shared Sub AddOptionalElement(parent As XElement,
                                          name As XName,
                                          value As String,
                                          maximumLength As Integer)
        If Not String.IsNullOrWhiteSpace(value) Then parent.Add(New XElement(name, Truncate(value.Trim(), maximumLength)))
    End Sub

    ''' <summary>
    ''' Upper-cases first so that lowercase letters survive the A-Z0-9 filter. Spaces, dashes and
    ''' other characters are then removed, and the result is cut to 20. For example, ab 123-45
    ''' becomes AB12345.
    ''' </summary>
    Private Shared Function NormalizePassport(value As String) As String
        Return Truncate(Regex.Replace((If(value, String.Empty)).ToUpperInvariant(), "[^A-Z0-9]", String.Empty), 20)
    End Function

    ''' <summary>
    ''' Keeps digits only, and at most the first eight, so 12 345 678 becomes 12345678. Shorter
    ''' input is returned as it is, without padding.
    ''' </summary>
    Private Shared Function NormalizeIco(value As String) As String
        Dim digits As String = DigitsOnly(value)
        If digits.Length > 8 Then digits = digits.Substring(0, 8)
        Return digits
    End Function

    ''' <summary>
    ''' Keeps digits and plus signs. Numbers starting with 00 or + are treated as international and
    ''' kept; otherwise one leading 0 is dropped and +421 is prepended. For example, 0905 123 456
    ''' becomes +421905123456. The result is capped at 20 characters.
    ''' </summary>
    Private Shared Function NormalizePhone(value As String) As String
        Dim normalized As String = Regex.Replace(If(value, String.Empty), "[^0-9+]", String.Empty)
        If normalized.StartsWith("00", StringComparison.Ordinal) OrElse normalized.StartsWith("+", StringComparison.Ordinal) Then Return Truncate(normalized, 20)
        If normalized.StartsWith("0", StringComparison.Ordinal) Then normalized = normalized.Substring(1)
        Return Truncate("+421" + normalized, 20)
    End Function

    ''' <summary>
    ''' Collapses every whitespace run into one space and trims, so labels that differ only in
    ''' spacing compare equal.
    ''' </summary>
    Private Shared Function NormalizeComparison(value As String) As String
        Return Regex.Replace(If(value, String.Empty), "\s+", " ").Trim()
    End Function

    ''' <summary>
    ''' Removes every non-digit; null gives an empty string, so callers can test Length without a
    ''' null check.
    ''' </summary>
    Private Shared Function DigitsOnly(value As String) As String
        Return Regex.Replace(If(value, String.Empty), "\D", String.Empty)
    End Function

    Private Shared Function RemoveWhitespace(value As String) As String
        Return Regex.Replace(If(value, String.Empty), "\s", String.Empty)
    End Function

    ''' <summary>
    ''' Null becomes empty, and the value is trimmed before cutting, so surrounding spaces do not
    ''' count toward maximumLength.
    ''' </summary>
    Private Shared Function Truncate(value As String, maximumLength As Integer) As String
        Dim result As String = (If(value, String.Empty)).Trim()
        Return If(result.Length > maximumLength, result.Substring(0, maximumLength), result)
    End Function

    ''' <summary>
    ''' Immutable row of ReasonDefinitions; its values are set only by the constructor through the
    ''' auto-property backing fields.
    ''' </summary>
    Private NotInheritable Class ReasonDefinition
        Public Sub New(propertyName As String,
                       code As String,
                       paragraph As String,
                       fullText As String)
            _PropertyName = propertyName
            _Code = code
            _Paragraph = paragraph
            _FullText = fullText
        End Sub

        Public ReadOnly Property FullText As String
        Public ReadOnly Property Code As String
        Public ReadOnly Property Paragraph As String
        Public ReadOnly Property PropertyName As String
    End Class

    ''' <summary>
    ''' Immutable code and label pair. FindResidencePurpose also creates one on the fly for the
    ''' value x.
    ''' </summary>
    Private NotInheritable Class ResidencePurposeDefinition
        Public Sub New(code As String, text As String)
            _Code = code
            _Text = text
        End Sub

        Public ReadOnly Property Code As String
        Public ReadOnly Property Text As String
    End Class

End Class
End Namespace
