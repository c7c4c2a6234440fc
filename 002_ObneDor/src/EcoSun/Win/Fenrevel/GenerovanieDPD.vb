' Builds DPD shipment requests for a list of documents, posts them to the DPD JSON-RPC API, and
' records the returned package number and label on each document. Generovat drives the flow:
' Validator checks the DPD settings that the constructor loads, then each eligible document goes
' through NaplnData and PostData. NaplnData maps the document into the nested request classes at
' the end of the class. PostData serializes, logs and sends the request and parses the reply. A
' successful post marks the document as sent, updates its orders, commits, and may print the label
' through VytlacStitok. Option Compare Text makes string comparisons with = in this file
' case-insensitive.
Option Compare Text

Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GenerovanieDPD

    ''' <summary>
    ''' These are defaults only; the constructor replaces these four values and dpdSluzba from the
    ''' global DPD settings.
    ''' </summary>
    Private ClientKey As String = "YOUR_DPD_CLIENT_KEY"
    Private ClientEmail As String = "shipping@vendor.example"
    Private AddressSenderId As String = "YOUR_ADDRESS_SENDER_ID"
    Private DelisId As String = "YOUR_DELIS_ID"

    ''' <summary>
    ''' Endpoints for the DPD service; UrlToPost chooses between these and two inline endpoints used
    ''' by any other service.
    ''' </summary>
    Private urlDemo As String = "https://capi.dpdportal.sk/apix/shipment"
    Private urlProduction As String = "https://api.dpdportal.sk/shipment/json"

    Private ReadOnly Property ADE As AplikaciaDataEcosun
    Private ReadOnly Property Zoznam As List(Of tDokladVE)
    Private ReadOnly Property Uow As UnitOfWorkEcoSun
    Public Property Chyba As String
    'Odpoveď
    Private Property Reference As String

    ''' <summary>
    ''' Message is cleared at the start of each post; LabelUrl and Mpsid are read only after a
    ''' successful reply has set them.
    ''' </summary>
    Private Property LabelUrl As String
    Private Property Message As String
    Private Property Mpsid As String

    ''' <summary>
    ''' Holds the product for the document being built. NaplnData resets it for each document and
    ''' switches it to Parcelshop_Delivery when the first order carries a numeric parcel shop ID.
    ''' The notification rule reads it after that switch.
    ''' </summary>
    Private _DpdProduct As eDpdProduct
    Public ReadOnly Property DpdProduct As eDpdProduct
        Get
            Return _DpdProduct
        End Get
    End Property

    Private dpdSluzba As eDpdSluzba

    ''' <summary>
    ''' Any product not listed yields an empty type. NaplnData never passes Nič, because it
    ''' substitutes DPD_Classic first.
    ''' </summary>
    Public Function ShipmentAddressType(product As eDpdProduct) As String
        If product = eDpdProduct.Parelcel_Shop Then Return "b2b"
        If product = eDpdProduct.DPD_Classic OrElse product = eDpdProduct.Next_Day Then Return "b2c"
        If product = eDpdProduct.Parcelshop_Delivery Then Return "psd"
        Return ""

    End Function

    ''' <summary>
    ''' Evaluated on every read from the production flag and the configured service. The DPD service
    ''' uses urlProduction or urlDemo; any other service uses the inline endpoints.
    ''' </summary>
    Public ReadOnly Property UrlToPost As String
        Get
            If ADE.Nastavenia.GlobalOasis.DPDUseProductionUrl Then
                Return If(dpdSluzba = eDpdSluzba.DPD, urlProduction, "https://api.dpd.sk/shipment/json")
            Else
                Return If(dpdSluzba = eDpdSluzba.DPD, urlDemo, "https://capi.dpd.sk/shipment/json")
            End If
        End Get
    End Property

    Private _VlastnaOrganizacia As tOrganizacia
    ''' <summary>
    ''' Loaded on first access through the unit of work and cached for the lifetime of this
    ''' instance.
    ''' </summary>
    Private ReadOnly Property VlastnaOrganizacia() As tOrganizacia
        Get
            If _VlastnaOrganizacia Is Nothing Then
                _VlastnaOrganizacia = ADE.Nastavenia.VlastnaOrganizaciaFromUnit(Uow)
            End If
            Return _VlastnaOrganizacia
        End Get
    End Property

    ''' <summary>
    ''' Each instance creates its own UnitOfWorkEcoSun. Generovat commits documents through their
    ''' own unit of work, not this one.
    ''' </summary>
    Public Sub New(pAplikaciaDataEcoSun As AplikaciaDataEcosun, pZoznam As List(Of tDokladVE))
        _ADE = pAplikaciaDataEcoSun
        _Zoznam = pZoznam
        _Uow = New UnitOfWorkEcoSun(ADE)

        With ADE.Nastavenia.GlobalOasis
            ClientKey = .DPDClientKey
            ClientEmail = .DPDClientEmail
            ' Only the first sender ID in a semicolon-separated list becomes the default, so
            ' "101;202" gives "101". A document can still override it in DajAddressSenderId.
            AddressSenderId = .DPDAddressSenderId.Split(";").First()
            DelisId = .DPDDelisId
            dpdSluzba = .DpdSluzba
        End With

    End Sub

    ''' <summary>
    ''' Checks the settings in a fixed order and stops at the first missing one, so the user sees
    ''' one message per attempt. Generovat sends nothing when this fails.
    ''' </summary>
    Public Function Validator() As Boolean
        If DelisId.IsEmpty Then
            Info.Zakaz("V nastaveniach DPD nie je zadaný Identifikátor zákazníka")
            Return False
        End If

        If AddressSenderId.IsEmpty Then
            Info.Zakaz("V nastaveniach DPD nie je zadané ID adresy odosielateľa")
            Return False
        End If

        If ClientKey.IsEmpty Then
            Info.Zakaz("V nastaveniach DPD nie je zadaný API kľúč")
            Return False
        End If

        If ClientEmail.IsEmpty() Then
            Info.Zakaz("V nastaveniach DPD nie je zadaný Email")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Processes documents in list order and adds a progress step and a result row for each. A
    ''' document missing its organization or billing address is reported and skipped without a
    ''' request, and so is one already flagged as sent to DPD. The return value is the outcome of
    ''' the last document actually posted. It is False when nothing was posted, and earlier failures
    ''' do not change it if the last post succeeds.
    ''' </summary>
    Public Function Generovat() As Boolean
        If Validator() = False Then Return False
        Dim lResult As Boolean
        Dim ind As Integer = 0
        For Each rDoklad In Zoznam
            ind += 1
            Info.ListProgress(ind, 0, Zoznam.Count)
            If rDoklad.FakturacnaAdresa Is Nothing Or rDoklad.Organizacia Is Nothing Then
                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, rDoklad.CisloFa.ToString() & ", " & rDoklad.Organizacia?.Nazov, "Na doklade chýba organizácia, alebo fakturačná adresa")
                Info.ListRiadokPridatVysledok("Chyba")
                ' Lets the UI repaint the progress and result rows between documents.
                Application.DoEvents()
                Continue For
            End If

            If rDoklad.DPDPoslane Then
                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning, rDoklad.CisloFa.ToString() & ", " & rDoklad.Organizacia.Nazov, "Doklad už bol odoslaný na DPD")
                Info.ListRiadokPridatVysledok("Oznam")
                Application.DoEvents()
                Continue For
            End If

            Dim lDpdJSON As DpdJSON = NaplnData(rDoklad)
            lResult = PostData(lDpdJSON, rDoklad)
            If lResult Then
                ' Only a successful post sets the flag. A failed document is therefore tried again
                ' on the next run, while a sent one is skipped.
                rDoklad.DPDPoslane = True
                DataSpolfunEcoSun.NastavExpedovaneNaObjednavky(rDoklad)
                ' Commits through the document's own unit of work, not the one created in the
                ' constructor.
                DirectCast(rDoklad, XpoEcoSun).Uow.CommitChanges()
            End If
        Next

        Return lResult
    End Function

    Private Function DajAddressSenderId(doklad As tDokladVE) As String
        ' A pickup address set on the document takes precedence over the configured default.
        Return If(String.IsNullOrEmpty(doklad.DpdZvozovaAdresa), AddressSenderId, doklad.DpdZvozovaAdresa)
    End Function

    ''' <summary>
    ''' Prefers the bank account ID on the document; otherwise uses the configured list. When that
    ''' list contains a semicolon, its first entry is taken trimmed, so " 5 ; 8" gives "5", while a
    ''' single " 5" is returned untrimmed.
    ''' </summary>
    Private Function DajBankId(doklad As tDokladVE) As String
        If doklad.DpdBankID.IsNotEmpty Then Return doklad.DpdBankID

        Dim sBankIds = DirectCast(doklad, XpoEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DpdBankAccountsIds
        If sBankIds?.Contains(";") Then
            Return sBankIds.Split(CChar(";")).FirstOrDefault?.Trim
        End If
        Return sBankIds
    End Function

    ''' <summary>
    ''' Builds one create request for a document. The order of steps matters: _DpdProduct is set
    ''' first, the parcel shop step may override it, and the notification rule reads it after that
    ''' override.
    ''' </summary>
    Private Function NaplnData(dok As tDokladVE) As DpdJSON
        If ADE.Nastavenia.GlobalOasis.DpdProdukt = eDpdProduct.Nič Then
            _DpdProduct = eDpdProduct.DPD_Classic
        Else
            _DpdProduct = ADE.Nastavenia.GlobalOasis.DpdProdukt
        End If

        Dim lKontakt = dok.GetEmailAndPhone()
        Dim Phone = lKontakt.Item2
        Dim Email = lKontakt.Item1

        Dim DpdJSON As DpdJSON = New DpdJSON() 'lebo http://json2csharp.com/
        ' In the JSON-RPC envelope, the id is sent as the string "null", not as a JSON null.
        DpdJSON.id = "null"
        DpdJSON.jsonrpc = "2.0"
        DpdJSON.method = "create"

        DpdJSON.params = New DpdParams()
        DpdJSON.params.DPDSecurity = New DPDSecurity()
        DpdJSON.params.DPDSecurity.SecurityToken = New SecurityToken()
        DpdJSON.params.DPDSecurity.SecurityToken.ClientKey = ClientKey
        DpdJSON.params.DPDSecurity.SecurityToken.Email = ClientEmail

        Dim Shipment As New Shipment()
        Shipment.reference = dok.CisloFa.ToString
        Shipment.delisId = DelisId
        ' Only the Roofing variant passes the document note to DPD.
        If ADE.SpolocneAppData.Roofing Then
            Shipment.note = dok.PoznamkaText
        Else
            Shipment.note = ""
        End If

        Shipment.product = DpdProduct

        ' For the Obvofen variant, a delivery country code of 276 switches only Shipment.product
        ' to Next_Day; DpdProduct and the recipient type stay as configured. A non-numeric code
        ' throws in CInt, and the exception is ignored.
        If ADE.SpolocneAppData.Obvofen Then
            If dok.AdresaDorucenia?.Stat?.StatKod IsNot Nothing Then
                Try
                    If CInt(dok.AdresaDorucenia.Stat.StatKod) = 276 Then
                        '#11745 Ak sa jedná o Nemecko, tak odosielame automaticky
                        Shipment.product = eDpdProduct.Next_Day
                    End If
                Catch ex As Exception

                End Try
            End If

        End If
        Shipment.pickup = New Pickup()
        ' Pickup defaults to the document's package date at 13:00. A past date moves to today and
        ' starts at the next whole hour, except before 13:00 or after 17:59, when it stays 13:00.
        ' For example, at 14:20 the window begins "1500", and at 10:05 or 18:30 it begins "1300".
        Dim DatumBalikov = dok.DatumBalikov
        Dim BalikCasOd = "1300"
        If DatumBalikov.Date < Today Then
            'Ak je datum baliku starší ako dnes, posunieme sa na dnes
            DatumBalikov = Today
            BalikCasOd = (Now.AddHours(1)).ToString("HH") & "00"
            If Now.Hour < 13 Or Now.Hour > 17 Then BalikCasOd = "1300"
        End If
        Shipment.pickup.date = DatumBalikov.ToString("yyyyMMdd")
        Shipment.pickup.timeWindow = New TimeWindow()
        Shipment.pickup.timeWindow.beginning = BalikCasOd
        Shipment.addressSender = New AddressSender()
        Shipment.addressSender.id = DajAddressSenderId(dok)

        Shipment.addressRecipient = New AddressRecipient()
        Shipment.addressRecipient.type = ShipmentAddressType(DpdProduct)
        ' Under the BSservis service, recipient names are cut to 35 characters. The same limit
        ' applies below when a Prevadzka name replaces the organization name.
        If dpdSluzba = eDpdSluzba.BSservis Then
            Shipment.addressRecipient.name = Left(dok.OrganizaciaNazov, 35)
        Else
            Shipment.addressRecipient.name = dok.OrganizaciaNazov
        End If

        Shipment.addressRecipient.street = dok.AdresaDorucenia.Ulica
        ' Only when both parts are empty is the house number sent empty, so "12" with no second
        ' part gives "12/".
        Dim cislopok = dok.AdresaDorucenia.Supisne & "/" & dok.AdresaDorucenia.Orientacne
        Shipment.addressRecipient.houseNumber = If(cislopok = "/", "", cislopok)
        Shipment.addressRecipient.zip = dok.AdresaDorucenia.PSC
        Shipment.addressRecipient.city = dok.AdresaDorucenia.Mesto
        ' A missing country code becomes 0 through CInt(Nothing) and is replaced by 703. The COD
        ' step below compares against the same 703.
        Dim iStatKod = CInt(dok.AdresaDorucenia.Stat?.StatKod)
        Shipment.addressRecipient.country = If(iStatKod = 0, 703, iStatKod)

        Dim lOsoba = dok.Osoba
        If lOsoba IsNot Nothing Then
            Shipment.addressRecipient.nameDetail = lOsoba.CeleMenoBezFunkcie
        End If

        ' A Prevadzka with a non-empty Nazov replaces the organization name as the recipient name.
        Dim oPrevadzka = dok.AdresaDorucenia.Prevadzka
        If oPrevadzka IsNot Nothing Then
            If oPrevadzka.Nazov.IsNotEmpty Then
                If dpdSluzba = eDpdSluzba.BSservis Then
                    Shipment.addressRecipient.name = Left(oPrevadzka.Nazov, 35)
                Else
                    Shipment.addressRecipient.name = oPrevadzka.Nazov
                End If
            End If

        End If

        Shipment.addressRecipient.phone = Phone
        Shipment.addressRecipient.email = Email
        Shipment.addressRecipient.note = ""
        Shipment.parcels = New Parcels()

        ' Without per-package weights, the total weight is split evenly over PocetBalikov
        ' packages, with at least one package. Each share of 0 is raised to 0.1 and any share over
        ' 30 is capped at 30. For example, 75 over 2 packages gives 37.5 each, sent as "30.0" for
        ' both.
        If String.IsNullOrEmpty(dok.HmotnostiBalikov) Then
            Dim iPocetBalikov = If(dok.PocetBalikov > 0, dok.PocetBalikov, 1)
            Dim hmotenstBalika As Decimal = dok.Hmotnost / iPocetBalikov
            For nBalik = 1 To iPocetBalikov
                If hmotenstBalika = 0 Then hmotenstBalika = 0.1
                If hmotenstBalika > 30 Then hmotenstBalika = 30 'dpd api nepripúšťa hmotnosť nad 30 kg
                ' ToString("n1") follows the current culture, so a decimal comma is replaced with
                ' a dot. All dimensions are sent as 1.
                Shipment.parcels.parcel.Add(New Parcel() With {.weight = hmotenstBalika.ToString("n1").Replace(",", "."),
                    .depth = 1,
                   .height = 1,
                   .width = 1,
               .reference1 = dok.CisloFa.ToString})
            Next
        Else

            ' Per-package weights are a semicolon list parsed with sk-SK number rules, so a comma
            ' is the decimal separator. Entries that fail to parse are dropped and later ones move
            ' up, and weights beyond PocetBalikov are ignored. For example, PocetBalikov 3 with
            ' "2,5; x; 40" parses to [2.5, 40] and yields parcels "2.5", "30.0" and a filler
            ' "0.1".
            Dim provider = New System.Globalization.CultureInfo("sk-SK")
            Dim HmotstostiBalikova = dok.HmotnostiBalikov.Split(";")
            Dim zoznamHmotnosti As New List(Of Double)
            For Each Dlzka In HmotstostiBalikova
                Dim odtrazka As String = Dlzka.Trim
                Dim testValue As Double
                If Double.TryParse(odtrazka, Globalization.NumberStyles.Any, provider, testValue) Then
                    zoznamHmotnosti.Add(testValue)
                End If
            Next

            Dim iPocetBalikov = If(dok.PocetBalikov > 0, dok.PocetBalikov, 1)
            For nBalik = 1 To iPocetBalikov
                If zoznamHmotnosti.Count >= nBalik Then
                    If zoznamHmotnosti(nBalik - 1) = 0 Then zoznamHmotnosti(nBalik - 1) = 0.1
                    If zoznamHmotnosti(nBalik - 1) > 30 Then zoznamHmotnosti(nBalik - 1) = 30 'dpd api nepripúšťa hmotnosť nad 30 kg
                    Shipment.parcels.parcel.Add(New Parcel() With {.weight = zoznamHmotnosti(nBalik - 1).ToString("n1").Replace(",", "."),
                    .depth = 1,
                   .height = 1,
                   .width = 1,
               .reference1 = dok.CisloFa.ToString})
                Else
                    Shipment.parcels.parcel.Add(New Parcel() With {.weight = CDec(0.1).ToString("n1").Replace(",", "."),
                                  .depth = 1,
                                 .height = 1,
                                 .width = 1,
                             .reference1 = dok.CisloFa.ToString})
                End If
            Next

        End If


        Shipment.services = New Services()


        ' A numeric ParcelID on the first linked order turns the shipment into parcel shop
        ' delivery. The shop ID is added, and DpdProduct, Shipment.product and the recipient type
        ' all switch to Parcelshop_Delivery, overriding the earlier choices. A non-numeric ID is
        ' ignored.
        If dok.Objednavky.Count > 0 Then
            Dim objednavka = CType(CType(dok.Objednavky(0), tDokladOPF2FS).Objednavka, tDokladODPFV).ParcelID
            If objednavka.IsNotEmpty Then
                Dim nProdukt As Integer = 0
                If Integer.TryParse(objednavka, nProdukt) Then
                    Shipment.services.parcelShopDelivery = New ParcelShopDelivery With {.parcelShopId = nProdukt}
                    _DpdProduct = eDpdProduct.Parcelshop_Delivery
                    Shipment.product = eDpdProduct.Parcelshop_Delivery
                    Shipment.addressRecipient.type = ShipmentAddressType(eDpdProduct.Parcelshop_Delivery)
                End If
            End If
        End If

        ' An SMS notification is added only when the recipient has a phone. Its rule is 902 for
        ' parcel shop delivery and 1 otherwise, which relies on the parcel shop step above having
        ' already run.
        If Shipment.addressRecipient.phone.IsNotEmpty Then
            Shipment.services.notifications = New Notifications
            Dim notf As New Notification
            notf.destination = Shipment.addressRecipient.phone
            notf.type = 3 'sms
            notf.rule = If(DpdProduct = eDpdProduct.Parcelshop_Delivery, 902, 1)
            notf.language = "SK"
            Shipment.services.notifications.notification.Add(notf)
        End If

        Dim Wood = ADE.SpolocneAppDataEcoSun.Wood
        ' Cash on delivery is added only for the DOB payment form, and only when a bank account ID
        ' is found. With the Wood flag the amount is the outstanding balance from Saldo; otherwise
        ' it is the document total. Foreign-currency documents use foreign amounts and the
        ' document's currency code; all others use EUR.
        If dok.FormaUhrady = eFormaUhrady.DOB Then
            Dim BankId = DajBankId(dok)
            If BankId.IsNotEmpty Then
                Dim codNew As New Cod()
                codNew.bankAccount = New BankAccount With {.id = BankId.ToInteger()}
                If Wood Then
                    If dok.CudziaMena Then
                        codNew.amount = dok.Saldo.CmRozdiel.ToStringInvariant(2, 2)
                        codNew.currency = dok.Mena.KodMeny
                    Else
                        codNew.amount = dok.Saldo.Rozdiel.ToStringInvariant(2, 2)
                        codNew.currency = "EUR"
                    End If
                Else
                    If dok.CudziaMena Then
                        codNew.amount = dok.CmCelkom.ToStringInvariant(2, 2)
                        codNew.currency = dok.Mena.KodMeny
                    Else
                        codNew.amount = dok.Celkom.ToStringInvariant(2, 2)
                        codNew.currency = "EUR"
                    End If
                End If

                ' Payment method 1 is kept only when the recipient country is 703; any other
                ' country gets 0.
                codNew.paymentMethod = 1

                If Not Shipment.addressRecipient.country = 703 Then
                    'Ak nie je SR
                    codNew.paymentMethod = 0
                End If

                ' CType throws if the document is not a tDokladPEVE, and PostData is then never
                ' reached for it.
                codNew.variableSymbol = CType(dok, tDokladPEVE).VS
                Shipment.services.cod = codNew
            End If

        End If

        DpdJSON.params.shipment.Add(Shipment)

        Return DpdJSON
    End Function

    ''' <summary>
    ''' Sends one request and adds the outcome as a row in the result list. Returns True only when
    ''' DPD marks the first result as successful. Exceptions from serialization, the network or
    ''' parsing are logged and reported, and they leave the result False.
    ''' </summary>
    Public Function PostData(JsonData As DpdJSON, dok As tDokladVE) As Boolean


        Dim lResult = False
        Dim WebClient As New System.Net.WebClient()

        Message = ""
        Try
            WebClient.Headers("content-type") = "application/json"
            Dim result As Byte()

            Dim str = JsonConvert.SerializeObject(JsonData, Newtonsoft.Json.Formatting.Indented)
            str = Retazce.OdstranDiakritiku(str)
            Dim DataToPost = System.Text.Encoding.Default.GetBytes(str)
            ' In the logged copy, the client key is replaced with ***. The masking is skipped when
            ' the key is empty, because String.Replace rejects an empty search string.
            Dim DataToLog = System.Text.Encoding.Default.GetBytes(If(String.IsNullOrEmpty(ClientKey), str, str.Replace(ClientKey, "***")))
            ' The request is logged before sending, so it is kept even if the post fails.
            Subory.StrToFile(DataToLog, IO.Path.Combine(ADE.Cesty.LogDir, "DPD_API_request.txt"), False)
            result = WebClient.UploadData(Me.UrlToPost, "post", DataToPost)

            Subory.StrToFile(result, IO.Path.Combine(ADE.Cesty.LogDir, "DPD_API_response.txt"), False)
            Dim response = System.Text.Encoding.Default.GetString(result)


            ' This template shapes DeserializeAnonymousType: the reply is read under result.result
            ' as a list, and only its first item is used. A reply without a result object leaves
            ' result Nothing and is reported as a DPD error below.
            Dim DefAnon = New With {.jsonrpc = String.Empty, .id = String.Empty,
                                    .result = New With {.result = {New With {.reference = String.Empty, .success = False, .ackCode = String.Empty, .messages = New Object() {}, .mpsid = String.Empty, .label = String.Empty}}}}
            Dim dpdNavrat = Newtonsoft.Json.JsonConvert.DeserializeAnonymousType(response, DefAnon)
            WebClient.Dispose()
            If dpdNavrat.result Is Nothing Then
                Dim ldpdChyba = response
                ' Authentication failures are reported with the URL used, because the production
                ' flag and service setting decide which endpoint received the key.
                If response.ToLower().Contains("authentication failed") Then
                    Dim url = $"{UrlToPost}"
                    ldpdChyba = $"Authentication failed (Url: {url})"
                End If

                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, dok.CisloFa.ToString() & ", " & dok.Organizacia.Nazov, ldpdChyba)
                Info.ListRiadokPridatVysledok("DPD chyba")
                Return False
            End If

            If dpdNavrat.result.result.Count > 0 Then

                Reference = dpdNavrat.result.result(0).reference
                lResult = dpdNavrat.result.result(0).success
                LabelUrl = dpdNavrat.result.result(0).label

                Dim DefAnonMsg = New With {.envelope = String.Empty, .element = String.Empty, .value = String.Empty}
                ' Messages containing "envelope" are parsed for their value and appended with ",
                ' ". Any other message replaces everything collected so far. For example, envelope
                ' messages "A" and "B" give "A, B, ".
                For Each msg In dpdNavrat.result.result(0).messages
                    If msg.ToString().Contains("envelope") Then
                        Dim respMsg = JsonConvert.DeserializeAnonymousType(msg.ToString, DefAnonMsg)
                        Message = Message & respMsg.value.Trim & ", "
                    Else
                        Message = msg.ToString
                    End If
                Next


                LabelUrl = dpdNavrat.result.result(0).label
                Mpsid = dpdNavrat.result.result(0).mpsid
            End If


        Catch ex As Exception

            GlobalDataError.WriteErrorLog(ex, ADE)
            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, dok.CisloFa.ToString() & ", " & dok.Organizacia.Nazov, ex.Message)
            Info.ListRiadokPridatVysledok("Chyba")

        End Try

        If lResult Then

            ' The package number is the mpsid without its last 8 characters, so a 22-character
            ' mpsid keeps its first 14.
            dok.CisloBalika = Mpsid.Substring(0, Mpsid.Length - 8)
            dok.BalikStitokUrl = LabelUrl
            ' Printing runs before the success row is added, and any print error is swallowed
            ' inside VytlacStitok.
            VytlacStitok(dok)
            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, dok.CisloFa.ToString() & ", " & dok.Organizacia.Nazov, Message)
            Info.ListRiadokPridatVysledok("OK")

        Else

            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, dok.CisloFa.ToString() & ", " & dok.Organizacia.Nazov, Message)
            Info.ListRiadokPridatVysledok("DPD chyba")

        End If

        Application.DoEvents()
        Return lResult
    End Function

    ''' <summary>
    ''' Prints only when the GLSAutomatickyTlacitStitky setting is on, a label URL exists and the
    ''' computer has TlaciarenGLS set. The PDF is downloaded into the temp folder under the package
    ''' number, read back, and printed through DevExpress PdfDocumentProcessor if the printer
    ''' settings are valid. Any error is ignored, so a print problem never changes the post result.
    ''' </summary>
    Private Sub VytlacStitok(ldoklad As tDokladVE)
        If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GLSAutomatickyTlacitStitky = False Then Exit Sub
        If ldoklad.BalikStitokUrl.IsNotEmpty = False Then Exit Sub

        Try
            Dim PrinterName As String = Nothing
            PrinterName = Uow.AplikaciaDataEcoSun.Nastavenia.Pocitac.TlaciarenGLS
            If PrinterName.IsNotEmpty Then
                Dim Processor As DevExpress.Pdf.PdfDocumentProcessor = Nothing
                Dim Settings As Printing.PrinterSettings = Nothing
                Dim PdfSettings As DevExpress.Pdf.PdfPrinterSettings = Nothing
                Dim fileName = IO.Path.Combine(ADE.Cesty.Temp, String.Format("{0}.pdf", ldoklad.CisloBalika))
                Using WebClient As New System.Net.WebClient()
                    WebClient.DownloadFile(ldoklad.BalikStitokUrl, fileName)
                    Dim pdfStream As IO.Stream = WebClient.OpenRead(fileName)
                    If pdfStream IsNot Nothing Then
                        Processor = New DevExpress.Pdf.PdfDocumentProcessor()
                        Settings = New Printing.PrinterSettings() With {.PrinterName = PrinterName, .Duplex = Printing.Duplex.Default}
                        If Settings.IsValid Then
                            PdfSettings = New DevExpress.Pdf.PdfPrinterSettings(Settings)
                            Processor.LoadDocument(pdfStream)
                            Processor.Print(PdfSettings)
                        End If
                    End If
                End Using
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' These request classes are serialized by Newtonsoft.Json with property names used as JSON
    ''' keys, so renaming a property changes the key that is sent.
    ''' </summary>
    Public Class SecurityToken
        Public Property ClientKey As String
        Public Property Email As String
    End Class

    Public Class DPDSecurity
        Public Property SecurityToken As SecurityToken
    End Class

    Public Class TimeWindow
        Public Property beginning As String
    End Class

    Public Class Pickup
        ''' <summary>
        ''' The brackets are needed because Date is a keyword; the property still serializes as
        ''' "date".
        ''' </summary>
        Public Property [date] As String
        Public Property timeWindow As TimeWindow
    End Class

    Public Class AddressSender
        Public Property id As String
    End Class

    Public Class AddressRecipient
        Public Property type As String
        Public Property name As String
        Public Property nameDetail As String
        Public Property street As String
        Public Property houseNumber As String
        Public Property zip As String
        Public Property country As Integer
        Public Property city As String
        Public Property phone As String
        Public Property email As String
        Public Property note As String
    End Class

    Public Class Parcel
        ''' <summary>
        ''' A string, so the dot-formatted value from NaplnData is sent exactly as built.
        ''' </summary>
        Public Property weight As String
        Public Property height As Integer
        Public Property width As Integer
        Public Property depth As Integer
        Public Property reference1 As String
    End Class

    Public Class Parcels
        Public Property parcel As Parcel()
    End Class

    Public Class Services
        Public Property parcelShopDelivery As ParcelShopDelivery
        Public Property notifications As Notifications
        Public Property cod As Cod
    End Class

    Public Class ParcelShopDelivery
        Public Property parcelShopId As Integer
    End Class

    Public Class Notification
        Public Property destination As String
        Public Property type As Integer
        Public Property rule As Integer
        Public Property language As String
    End Class

    Public Class Notifications
        Public Property notification As Notification()
    End Class

    Public Class Cod
        ''' <summary>
        ''' A string, so the amount keeps the two-decimal text produced in NaplnData.
        ''' </summary>
        Public Property amount As String
        Public Property currency As String
        Public Property bankAccount As BankAccount
        Public Property variableSymbol As String
        Public Property paymentMethod As Integer
    End Class

    Public Class BankAccount
        Public Property id As Integer
    End Class

    Public Class Shipment
        Public Property reference As String
        Public Property delisId As String
        Public Property note As String
        ''' <summary>
        ''' An Integer, so the eDpdProduct value assigned in NaplnData is sent as its number.
        ''' </summary>
        Public Property product As Integer
        Public Property pickup As Pickup
        Public Property addressSender As AddressSender
        Public Property addressRecipient As AddressRecipient
        Public Property parcels As Parcels
        Public Property services As Services
    End Class

    Public Class DpdParams
        Public Property DPDSecurity As DPDSecurity
        Public Property shipment As Shipment()
    End Class

    Public Class DpdJSON
        Public Property jsonrpc As String
        Public Property method As String
        Public Property params As DpdParams
        Public Property id As String
    End Class
End Class
End Namespace
