' Builds Peppol eFaktúra values from EcoSun documents, organisations, payment forms and units, and
' maps incoming Peppol unit codes back to internal units. Each helper turns one internal value
' into a Peppol code or a tuple of fields. Invalid input goes to logAThrowEx with a Slovak
' message. Currency lookup has three overloads: a public shared one with no home-currency
' fallback, an instance one that supplies Parametre, and a shared core that does the work.
' Constructor parameters go to PeppolBase, and the serializer is kept for the class's other parts.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Win
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports ObneDor.Fw.Data.ExtensionsString

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    Private Const PeppolDokladovaKorekciaDovod As String = "Mutually defined"

    ''' <summary>
    ''' Used as the fallback payment-means code when a payment form has no direct numeric code.
    ''' </summary>
    Private Const PeppolDokladovaPrirazkaKod As String = "ZZZ"

    ''' <summary>
    ''' Set only in the constructor and never reassigned here.
    ''' </summary>
    Private ReadOnly serializacia As PeppolSerialization

    Friend Sub New(ByVal pParametre As Peppol.PeppolParams,
                   ByVal pVolitelnePolia As Peppol.PeppolParamsExportVolitelnePolia,
                   ByVal serializacia As PeppolSerialization)
        MyBase.New(pParametre, pVolitelnePolia)
        Me.serializacia = serializacia
    End Sub

    ''' <summary>
    ''' Formats with the invariant culture, so the text does not depend on the machine's locale
    ''' settings.
    ''' </summary>
    Private Overloads Function DajPeppolFormatovanyDatum(ByVal datum As Date) As String
        Return datum.ToString(PeppolDatumFormat, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function DajPeppolMnozstvoToString(ByVal mnozstvo As Decimal) As String
        ' Invariant culture always writes a dot as the decimal separator, so 1.5 gives "1.5" even
        ' on a Slovak locale.
        Return mnozstvo.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Function DajPeppolFormatovanuSplatnost(ByVal datum As Date,
                                                   ByVal splatnaSuma As Decimal,
                                                   ByVal platobnePodmienky As String) As String

        ' Date.MinValue means no due date. The method then returns Nothing, so the caller can
        ' leave the element out.
        If datum = Date.MinValue Then
            ' Skipped while KontrolaZmien is set. Otherwise a positive amount with no due date and
            ' blank payment terms is rejected. A zero or negative amount passes with no date.
            If Not ParametreExportVolitelnePolia.KontrolaZmien AndAlso splatnaSuma > 0D AndAlso String.IsNullOrWhiteSpace(platobnePodmienky) Then logAThrowEx("Chýba splatnosť (BT-9) alebo platobné podmienky (BT-20) pri kladnej sume na úhradu (BR-CO-25).")
            Return Nothing
        Else
            Return DajPeppolFormatovanyDatum(datum)
        End If
    End Function

    Private Function DajPeppolTypDokladu(ByVal doklad As tDokladFS) As String
        If Not doklad.FA Then logAThrowEx("Doklad nie je faktúra/preddavková faktúra - nie je možné ho exportovať do eFaktúry")

        ' Credit notes are checked first and always get 381, whatever their movement type is.
        If doklad.Dobropis Then Return "381"

        Return DajPeppolTypDokladuPrePohyb(doklad.Typ.TypPohybu.Kod)
    End Function

    Private Function DajPeppolTypDokladuPrePohyb(ByVal typPohynuKod As Integer) As String
        Dim peppolTyp As PeppolCodeLists.ePeppolInvoiceType

        ' Only movement codes 200, 201, 205 and 218 map to an invoice, and only 350 and 368 map to
        ' a prepayment invoice. Known foreign or received types get their own message, and any
        ' other code gets a generic one.
        Select Case typPohynuKod
            'Všeobecná faktúra
            Case 200, 201, 205 'Prevzatá/dodaná[+zátka]
                peppolTyp = PeppolCodeLists.ePeppolInvoiceType.Faktura
            'Prijatá faktúra, Vydaná zálohová faktúra
            Case 202, 203, 204
                logAThrowEx($"Doklady typu {typPohynuKod} nie sú faktúry - nie je možné ich exportovať do eFaktúry")
            'Zahraničná faktúra
            Case 215, 216, 217, 219
                logAThrowEx($"Doklady typu {typPohynuKod} sú zahraničné FA - nie je možné ich exportovať do eFaktúry")
            'Dobropisovaná faktúra
            Case 218
                peppolTyp = PeppolCodeLists.ePeppolInvoiceType.Faktura
            'Všeobecná preddavková faktúra
            Case 350 '[+prevod/ zátka možno v budúcnosti]
                peppolTyp = PeppolCodeLists.ePeppolInvoiceType.PreddavkovaFaktura
            'Zahraničná Odberateľská predfaktúra, Prijatá/Vydaná zálohová predfaktúra
            Case 365, 366, 367
                logAThrowEx($"Doklady typu {typPohynuKod} sú zahraničné predfaktúry - nie je možné ich exportovať do eFaktúry")
            'Dobropisovaná preddavková faktúra
            Case 368
                peppolTyp = PeppolCodeLists.ePeppolInvoiceType.PreddavkovaFaktura
            'Medzinárodná faktúra
            Case 369
                logAThrowEx($"Doklady typu {typPohynuKod} sú zahraničné predfaktúry - nie je možné ich exportovať do eFaktúry")
            Case Else
                logAThrowEx("Nerozpoznaný typ dokladu na export do eFaktúry")
        End Select

        ' Returns the enum's numeric value as text, not its name.
        Return CInt(peppolTyp).ToString()
    End Function

    Friend Overloads Shared Function DajPeppolMenuPodlaInputKoduMeny(ByVal kodMeny As String) As (isOK As Boolean, peppol As PeppolCodeLists.ePeppolCurrency, kod As String)
        ' Passes no parameters and false flags, so an empty code is looked up as is and gives isOK
        ' = False. It never reports an error.
        Return DajPeppolMenuPodlaInputKoduMeny(kodMeny, (False, Nothing), False)
    End Function

    Private Overloads Function DajPeppolMenuPodlaInputKoduMeny(ByVal kodMeny As String,
                                                               Optional ByVal dajDomacuMenuAkEmpty As Boolean = False,
                                                               Optional ByVal throwErrorAkNenajdena As Boolean = False) _
                                                               As (isOK As Boolean, peppol As PeppolCodeLists.ePeppolCurrency, kod As String)
        ' Supplies this instance's Parametre, so the shared core can fall back to the home
        ' currency.
        Return DajPeppolMenuPodlaInputKoduMeny(kodMeny, (dajDomacuMenuAkEmpty, Parametre), throwErrorAkNenajdena)
    End Function

    Private Overloads Shared Function DajPeppolMenuPodlaInputKoduMeny(ByVal kodMeny As String,
                                                                      Optional ByVal dajDomacuMenuAkEmpty As (dajDomacuMenuAkEmpty As Boolean, PeppolParams As Peppol.PeppolParams) = Nothing,
                                                                      Optional ByVal throwErrorAkNenajdena As Boolean = False) _
                                                                      As (isOK As Boolean, peppol As PeppolCodeLists.ePeppolCurrency, kod As String)
        Dim najdiMenuPodlaKodu As Func(Of String, (isOK As Boolean, peppol As PeppolCodeLists.ePeppolCurrency, kod As String)) =
            Function(code As String) As (isOK As Boolean, peppol As PeppolCodeLists.ePeppolCurrency, kod As String)
                ' An empty code returns XXX with an empty code string and isOK = False, never an
                ' exception.
                If code.IsEmpty Then Return (False, PeppolCodeLists.ePeppolCurrency.XXX, String.Empty)

                Dim peppolCurrency As PeppolCodeLists.ePeppolCurrency
                ' Trimming and upper-casing let " eur " match the EUR member.
                Dim inputCode As String = code.Trim.ToUpperInvariant

                ' IsDefined with a string checks member names only. It rejects numeric input such
                ' as "978", which TryParse alone would accept as an underlying value.
                If Not [Enum].IsDefined(GetType(PeppolCodeLists.ePeppolCurrency), inputCode) OrElse
                    Not [Enum].TryParse(inputCode, False, peppolCurrency) Then
                    Return (False, PeppolCodeLists.ePeppolCurrency.XXX, String.Empty)
                End If

                Return (True, peppolCurrency, peppolCurrency.ToString)
            End Function

        ' The home currency VlastnaMenaKod replaces an empty code only when the caller asks for
        ' it. It needs the parameters, because the method is Shared and cannot reach Parametre.
        If kodMeny.IsEmpty AndAlso dajDomacuMenuAkEmpty.dajDomacuMenuAkEmpty Then
            If dajDomacuMenuAkEmpty.PeppolParams Is Nothing Then
                logAThrowEx("Pri prepočte sumy do domácej meny chýbajú potrebné údaje.", Nothing)
            Else
                kodMeny = dajDomacuMenuAkEmpty.PeppolParams.VlastnaMenaKod
            End If
        End If

        Dim peppolMena = najdiMenuPodlaKodu(kodMeny)

        ' Without throwErrorAkNenajdena, a failed lookup is returned to the caller with isOK =
        ' False, so the caller must check that flag.
        If throwErrorAkNenajdena AndAlso Not peppolMena.isOK Then
            logAThrowEx($"Mena {kodMeny} nebola nájdená, nie je možné pokračovať", dajDomacuMenuAkEmpty.PeppolParams?.ADE)
            Return Nothing
        Else
            Return peppolMena
        End If
    End Function


    Private Function DajPeppolParty(ByVal org As tOrganizacia) As (typOrgNazov As String,
                                                                  typIdentifikator As String,
                                                                  typIdentifikatorSchemeID As String,
                                                                  buyerIcDph As String,
                                                                  obchodnyRegister As String)

        ' A null organisation is reported before the Try block, so it is not logged twice.
        If org Is Nothing Then logAThrowEx("Chýba organizácia na vytvorenie Peppol identity.", Nothing)

        Try
            Dim nazov As String = org.Nazov
            Dim identifikator As String
            Dim identifikatorSchemeId As String
            ' Picks the legal identifier and its scheme from IČO or DIČ (see
            ' DajPeppolRegistracnyIdentifikator).
            Dim registracnyIdentifikator = DajPeppolRegistracnyIdentifikator(org.ICO, org.DIC)
            identifikator = registracnyIdentifikator.identifikator
            identifikatorSchemeId = registracnyIdentifikator.identifikatorSchemeId

            Dim icdph As String = org.ICDPH
            Dim obchodnyRegister As String = org.ObchodnyRegister

            Return (nazov, identifikator, identifikatorSchemeId, icdph, obchodnyRegister)
        Catch ex As Exception
            ' Logs the full exception text against the organisation's application data, then
            ' rethrows with Throw, which keeps the original stack trace.
            Log($"DajPeppolParty(): Error - {ex.ToString}", org?.AplikaciaDataEcoSun)
            Throw
        End Try
    End Function


    Private Shared Function DajPeppolRegistracnyIdentifikator(ByVal ico As String, ByVal dic As String) As (identifikator As String,
                                                                                                          identifikatorSchemeId As String)
        '0201 – organizačná zložka registra
        '0208 – EIC 
        '0007 – SE dodávateľ
        '0183 – IO pre a.s. nie je; pre sro ???
        '0088 - EAN
        '0063 – DUNS
        '0184 – IO priame
        '0196 – IO nepriame
        '0177 – SE IČO

        If ico.IsNotEmpty Then
            ' IČO has priority. DIČ is used only when IČO is empty, and when both are empty, two
            ' empty strings are returned instead of an error.
            Return (ico, PeppolPartyLegalEntityCompanyIDSchemeID_SK_ICO)
        ElseIf dic.IsNotEmpty Then
            Return (dic, PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC)
        Else
            Return (String.Empty, String.Empty)
        End If
    End Function

    Public Shared Function DajPeppolEndpoint(ByVal org As tOrganizacia, ByVal nazov As String) As (value As String, schemeId As String)
        If org Is Nothing Then logAThrowEx($"Chýba povinný vstup Peppol: {nazov}.", Nothing)

        ' Only organisations whose billing-address country code is SK, trimmed and compared
        ' case-insensitively, may derive an endpoint. A missing address or country counts as not
        ' SK.
        If Not String.Equals(org.FakturacnaAdresa?.Stat?.Skratka2?.Trim(), "SK", StringComparison.OrdinalIgnoreCase) Then _
            logAThrowEx(
                $"Elektronická adresa {nazov}: automatické použitie DIČ so schémou 0245 je " &
                "podporované iba pre slovenskú organizáciu. Pre zahraničnú alebo neurčenú krajinu " &
                "zadajte elektronickú adresu Peppol a jej schému.",
                org.AplikaciaDataEcoSun)

        ' Trimmed here, so leading or trailing spaces do not fail the format check, but inner
        ' spaces still do.
        Dim dic As String = org.DIC?.Trim()

        If String.IsNullOrWhiteSpace(dic) Then _
            logAThrowEx(
                $"Chýba DIČ pre elektronickú adresu {nazov}. Vyplňte DIČ organizácie; IČO ani " &
                "IČ DPH sa nepoužijú ako náhrada.",
                org.AplikaciaDataEcoSun)

        ' The pattern anchors at both ends and allows exactly ten digits. "1234567890" passes,
        ' while "SK1234567890" or "12345 67890" fail.
        If Not Regex.IsMatch(dic, "\A[0-9]{10}\z") Then _
            logAThrowEx(
                $"Nesprávny formát DIČ pre elektronickú adresu {nazov}. Schéma 0245 vyžaduje " &
                "presne desať číslic bez prefixu SK, schémy alebo vnútorných medzier.",
                org.AplikaciaDataEcoSun)

        ' The endpoint reuses the same scheme constant as the DIČ-based legal identifier.
        Return (dic, PeppolPartyLegalEntityCompanyIDSchemeID_SK_DIC)
    End Function

    Private Function DajPeppolPartyContact(ByVal d As tDoklad, ByVal org As tOrganizacia) As (name As String, telephone As String, email As String)
        ' Each part may be Nothing when the organisation has no main person, phone or e-mail, and
        ' the tuple carries that through.
        Dim name As String = org.HlavnaOsoba?.CeleMeno
        Dim tel As String = org.Mobil?.Cislo
        ' The mobile number is preferred, and the landline is used only when no mobile number is
        ' filled in.
        If tel.IsEmpty Then tel = org.Telefon?.Cislo
        Dim email As String = org.Mail?.Cislo

        Return (name, tel, email)
    End Function


    Private Function DajPeppolFormuUhrady(ByVal formaUhrady As eFormaUhrady) As (code As String, name As String)
        Dim code As String
        '30	Úhrada prevodom na bankový účet (kredit)
        '10	V hotovosti,
        '97	Iná forma úhrady (finančné prostriedky, ktoré nie sú prevodom na účet, v hotovosti, platobnou kartou, prostredníctvom inkasovania z účtu, iným spôsobom ako je uvedený ako vysporiadanie proti pohľadávke/odpočet/rozdielové vysporiadanie, vysporiadanie pohľadávkou alebo záväzkom v intrekonte, vekslom, potvrdenkou, ...).
        '48	Cez platobnú kartu
        '49	Cez inkaso z účtu
        '68 - Online Platba, ktorá bola zaťažená na bankovom účte Sprostredkovateľa ako Predávajúceho podľa podmienok súvisiaceho platobného poriadku.
        '30 - Online Prevod peňazí na účet Predávajúceho alebo Sprostredkovateľa pokiaľ to bolo predávajúcim oznámené možným Kupujúcim. platí tento Platobný Poriadok. 
        'Dodatočne vysvetlenie povinného elementu: ram:SpecifiedTradeSettlementPaymentMeans/ram:TypeCode
        'Tento element explicitne definuje typ úhrady (typ platby), ktorá bude vykonaná. Pre novú formu úhrady 6.20 faktúra môže mať len jeden spôsob úhrady s kódom 10, 30-68
        '30	Úhrada prevodom na bankový účet (kredit)
        '10	Úhrada v hotovosti
        '97	Iná forma úhrady (finančné prostriedky, ktoré nie sú prevodom na účet, v hotovosti, platobnou kartou, prostredníctvom inkasovania z účtu, iným spôsobom ako je uvedený ako vysporiadanie proti pohľadávke/odpočet/rozdielové vysporiadanie, vysporiadanie pohľadávkou alebo záväzkom v intrekonte, vekslom, potvrdenkou, ...)
        '48	Úhrada platobnou kartou
        '49	Úhrada inkasovaním z účtu

        Select Case formaUhrady
            Case eFormaUhrady.PP : code = "30"
            Case eFormaUhrady.HOT : code = "10"
            ' Offsets, credits, prepayment settlement and "other" forms have no numeric code and
            ' all get the fallback code.
            Case eFormaUhrady.DOB : code = PeppolDokladovaPrirazkaKod
            Case eFormaUhrady.ID : code = PeppolDokladovaPrirazkaKod
            Case eFormaUhrady.ZAP : code = "97"
            Case eFormaUhrady.KR : code = PeppolDokladovaPrirazkaKod
            Case eFormaUhrady.ZKR : code = PeppolDokladovaPrirazkaKod
            Case eFormaUhrady.ZauctPreddavku : code = PeppolDokladovaPrirazkaKod
            Case eFormaUhrady.PlatobnaKarta : code = "48"
            Case eFormaUhrady.Inkaso : code = "49"
            Case eFormaUhrady.OnlineZaplatene : code = "68"
            Case eFormaUhrady.OnlinePrevodNaUcet : code = "30"
            Case eFormaUhrady.Iná : code = PeppolDokladovaPrirazkaKod
            Case Else
                ' An unknown enum value is logged and still exported with the fallback code, so
                ' the export does not stop.
                code = PeppolDokladovaPrirazkaKod
                Log($"DajPeppolFormuUhrady(): upozornenie - nerozpoznaná forma úhrady {CInt(formaUhrady)}, použitý kód {code}")
        End Select

        ' The name element comes from the enum's description, so it follows the internal form, not
        ' the Peppol code.
        Return (code, EnumHelper.GetDescription(formaUhrady))
    End Function

    Private Function DajPeppolMernuJednotkuPrijate(ByVal mj As tMJ) As String
        ' A missing unit or a blank unit code stops the export, because every document line needs
        ' a unit code.
        If mj Is Nothing Then
            logAThrowEx("Na položke dokladu chýba merná jednotka. eFaktúru nie je možné vytvoriť.")
        ElseIf String.IsNullOrWhiteSpace(mj.Kod) Then
            logAThrowEx($"Merná jednotka '{mj.Nazov}' nemá vyplnený kód. eFaktúru nie je možné vytvoriť.")
        End If

        ' An explicit Peppol code on the unit wins, trimmed and upper-cased. Only when it is empty
        ' is the internal code converted by the shared mapper with True.
        Dim kod = If(mj.PepppolKod, String.Empty).Trim
        If kod.IsNotEmpty Then Return kod.ToUpperInvariant

        Return DajPeppolMernuJednotkuPrijateADosle(mj.Kod, True)
    End Function

    Private Function DajPeppolMernuJednotkuDosle(ByVal kodPeppol As String,
                                                 ByVal merneJednotky As IEnumerable(Of tMJ)) As tMJ
        ' The incoming code is first run through the mapper with False. A Nothing result means the
        ' code is not recognised, and no unit is returned.
        Dim kodInternal = DajPeppolMernuJednotkuPrijateADosle(kodPeppol, False)
        If kodInternal Is Nothing Then Return Nothing

        ' Runs each internal unit code through the same mapper and returns the first unit whose
        ' result equals the incoming one. When several units match, list order decides, and when
        ' none match, the result is Nothing.
        For Each jednotka As tMJ In merneJednotky
            Dim jednotkaKodPeppol = DajPeppolMernuJednotkuPrijateADosle(jednotka.Kod, False)
            If jednotkaKodPeppol = kodInternal Then Return jednotka
        Next

        Return Nothing
    End Function

End Class
